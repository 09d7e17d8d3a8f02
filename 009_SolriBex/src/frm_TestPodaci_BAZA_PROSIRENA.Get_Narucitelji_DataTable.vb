Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each call returns a new table holding the same 40 fixed rows. Nothing is read from or
    ''' written to a database here.
    ''' </summary>
    Public Function Get_Narucitelji_DataTable() As DataTable
        ' A fresh DataTable is built on every call, so a caller may add, edit or delete rows in
        ' the returned table without changing what later calls return.
        Dim dt As New DataTable

        ' Every row passes -1 for this column. The table sets no primary key or unique constraint,
        ' so the repeated value is accepted.
        dt.Columns.Add("na_id_pk", Type.GetType("System.Int32"))
        ' Names are "Test Naručitelj " plus a two-digit row number from 01 to 40. The zero padding
        ' makes a plain string sort on this column follow row order, so "Test Naručitelj 09" sorts
        ' before "Test Naručitelj 10".
        dt.Columns.Add("na_ime", Type.GetType("System.String"))
        ' OIBs are kept as 11-character strings built from "100000000" plus the two-digit row
        ' number, so row 07 gets "10000000007". na_porezni_broj repeats this value with the
        ' prefix, so the two columns must be edited together to keep that pairing.
        dt.Columns.Add("na_oib", Type.GetType("System.String"))
        ' Values here run from 1 to 40 and repeat across rows (9, 11, 15, 23, 36 and others).
        ' Nothing in this table checks them against another table.
        dt.Columns.Add("na_tvrtka_fk", Type.GetType("System.Int32"))
        ' Only four job titles appear across the rows: Direktor, Zaposlenik, Vlasnik and Suradnik.
        dt.Columns.Add("na_djelatno_mjesto", Type.GetType("System.String"))
        ' Company phones are "021/000-1" followed by the two-digit row number, so row 12 gets
        ' "021/000-112".
        dt.Columns.Add("na_tel_u_tvrtci", Type.GetType("System.String"))
        ' Landline numbers follow "021/000-2" plus the row number, so row 25 gets "021/000-225".
        dt.Columns.Add("na_tel", Type.GetType("System.String"))
        ' Mobile numbers differ in their prefix, which is 091, 098 or 099. Each ends in "/000-3"
        ' plus the row number, as "099/000-340" in row 40.
        dt.Columns.Add("na_mob", Type.GetType("System.String"))
        ' Street names go here without the house number, and they are not unique: Pujanke,
        ' Vukovarska and Kukuljevićeva each appear in two rows.
        dt.Columns.Add("na_kucna_adresa", Type.GetType("System.String"))
        ' House numbers are text, so a string sort puts "100" before "14".
        dt.Columns.Add("na_adresa_broj", Type.GetType("System.String"))
        ' Place names are uppercase, and in every row each one pairs with a single postal code:
        ' SPLIT 21000, PODSTRANA 21312, SINJ 21230 and TROGIR 21220.
        dt.Columns.Add("na_mjesto", Type.GetType("System.String"))
        ' Postal codes are Int32, so 21000 is stored as a number, and a code starting with zero
        ' would lose that digit here.
        dt.Columns.Add("na_mjesto_postanski_broj", Type.GetType("System.Int32"))
        ' Every row writes "HRVATSKA" here in uppercase.
        dt.Columns.Add("na_state", Type.GetType("System.String"))
        ' In every row the tax number is "HR" followed by na_oib, so OIB "10000000001" becomes
        ' "HR10000000001".
        dt.Columns.Add("na_porezni_broj", Type.GetType("System.String"))
        ' Every row sets the note to an empty string, not DBNull.
        dt.Columns.Add("na_biljeska", Type.GetType("System.String"))
        ' Card numbers stay String because some have leading zeros, as in "00123123135", and some
        ' are longer than any integer type holds. "250534523542305340532" has 21 digits, while
        ' Int64 tops out at 19.
        dt.Columns.Add("na_kartica", Type.GetType("System.String"))
        ' Discounts are written as the Integer literals 0, 5, 10 and 20, and the column stores
        ' them as Double.
        dt.Columns.Add("na_popust", Type.GetType("System.Double"))


        ' Rows.Add maps values to columns by position, so each call must list all 17 values in the
        ' order the columns were added above. An extra value, or one the column type can't take,
        ' makes the call throw.
        dt.Rows.Add(-1, "Test Naručitelj 01", "10000000001", 34, _
        "Direktor", "021/000-101", "021/000-201", "091/000-301", "Smaićeva", "38", _
                    "SPLIT", 21000, "HRVATSKA", "HR10000000001", "", "334995643432", 0)

        ' Row 02 is the first row with a discount of 10, stored as 10.0. Nine rows use 10: rows
        ' 02, 05, 11, 12, 17, 18, 19, 22 and 30.
        dt.Rows.Add(-1, "Test Naručitelj 02", "10000000002", 38, _
        "Zaposlenik", "021/000-102", "021/000-202", "099/000-302", "Valpovačka", "3", _
                    "PODSTRANA", 21312, "HRVATSKA", "HR10000000002", "", "11987911221211", 10)

        ' Row 03 shares na_tvrtka_fk 23 with rows 14 and 27.
        dt.Rows.Add(-1, "Test Naručitelj 03", "10000000003", 23, _
        "Direktor", "021/000-103", "021/000-203", "098/000-303", "Klovićeva", "2", _
                    "SINJ", 21230, "HRVATSKA", "HR10000000003", "", "00123123135", 0)

        ' Row 04 is the only row with na_tvrtka_fk 3.
        dt.Rows.Add(-1, "Test Naručitelj 04", "10000000004", 3, _
       "Direktor", "021/000-104", "021/000-204", "098/000-304", "Paraćeva", "32", _
                   "TROGIR", 21220, "HRVATSKA", "HR10000000004", "", "41098675744123", 0)

        ' Rows 05 and 09 both carry na_tvrtka_fk 1.
        dt.Rows.Add(-1, "Test Naručitelj 05", "10000000005", 1, _
       "Direktor", "021/000-105", "021/000-205", "098/000-305", "Kupreška", "46", _
                   "PODSTRANA", 21312, "HRVATSKA", "HR10000000005", "", "9067165817106", 10)

        ' Row 06 is the only Suradnik row. Its card "045663069363234" keeps its leading zero only
        ' because na_kartica is a String.
        dt.Rows.Add(-1, "Test Naručitelj 06", "10000000006", 37, _
      "Suradnik", "021/000-106", "021/000-206", "099/000-306", "Vukovarska", "123", _
                  "SPLIT", 21000, "HRVATSKA", "HR10000000006", "", "045663069363234", 0)

        dt.Rows.Add(-1, "Test Naručitelj 07", "10000000007", 9, _
      "Zaposlenik", "021/000-107", "021/000-207", "098/000-307", "Velebitska", "99", _
                  "SPLIT", 21000, "HRVATSKA", "HR10000000007", "", "924053465660656", 0)

        ' Row 08 is the first of four rows with a discount of 5; the other three are rows 31, 37
        ' and 38.
        dt.Rows.Add(-1, "Test Naručitelj 08", "10000000008", 4, _
      "Direktor", "021/000-108", "021/000-208", "091/000-308", "Pujanke", "6", _
                  "PODSTRANA", 21312, "HRVATSKA", "HR10000000008", "", "71247462309474", 5)

        dt.Rows.Add(-1, "Test Naručitelj 09", "10000000009", 1, _
      "Direktor", "021/000-109", "021/000-209", "098/000-309", "Pazdigradska", "19", _
                  "SPLIT", 21000, "HRVATSKA", "HR10000000009", "", "234198471981", 0)

        ' Row 10's card "09767234526845" also starts with zero. A numeric column would store it as
        ' 9767234526845.
        dt.Rows.Add(-1, "Test Naručitelj 10", "10000000010", 26, _
     "Vlasnik", "021/000-110", "021/000-210", "099/000-310", "Kaštelanska", "8", _
                 "SINJ", 21230, "HRVATSKA", "HR10000000010", "", "09767234526845", 0)

        dt.Rows.Add(-1, "Test Naručitelj 11", "10000000011", 9, _
  "Direktor", "021/000-111", "021/000-211", "098/000-311", "Stinice", "46", _
              "SPLIT", 21000, "HRVATSKA", "HR10000000011", "", "213443278748957", 10)

        dt.Rows.Add(-1, "Test Naručitelj 12", "10000000012", 36, _
  "Direktor", "021/000-112", "021/000-212", "091/000-312", "Stonska", "14", _
              "TROGIR", 21220, "HRVATSKA", "HR10000000012", "", "96381531765312", 10)

        ' A multi-word street name such as "Put Sv. Lovre" fits because the house number sits in
        ' its own column.
        dt.Rows.Add(-1, "Test Naručitelj 13", "10000000013", 40, _
"Direktor", "021/000-113", "021/000-213", "098/000-313", "Put Sv. Lovre", "53", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000013", "", "423552134577", 0)

        ' Row 14 is the first row with a discount of 20. Six rows use it: 14, 15, 20, 23, 32 and
        ' 34.
        dt.Rows.Add(-1, "Test Naručitelj 14", "10000000014", 23, _
  "Zaposlenik", "021/000-114", "021/000-214", "099/000-314", "Njegoševa", "3", _
              "SPLIT", 21000, "HRVATSKA", "HR10000000014", "", "6777734532423412", 20)

        dt.Rows.Add(-1, "Test Naručitelj 15", "10000000015", 21, _
  "Direktor", "021/000-115", "021/000-215", "098/000-315", "Trenkova", "27", _
              "TROGIR", 21220, "HRVATSKA", "HR10000000015", "", "3278964786545234", 20)

        dt.Rows.Add(-1, "Test Naručitelj 16", "10000000016", 19, _
 "Vlasnik", "021/000-116", "021/000-216", "098/000-316", "Kukuljevićeva", "15", _
             "PODSTRANA", 21312, "HRVATSKA", "HR10000000016", "", "3454572246544", 0)

        dt.Rows.Add(-1, "Test Naručitelj 17", "10000000017", 18, _
"Direktor", "021/000-117", "021/000-217", "099/000-317", "Kijevska", "6", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000017", "", "87899635235423523", 10)

        dt.Rows.Add(-1, "Test Naručitelj 18", "10000000018", 36, _
"Direktor", "021/000-118", "021/000-218", "098/000-318", "Visoka", "18", _
            "SINJ", 21230, "HRVATSKA", "HR10000000018", "", "245553674353523", 10)

        ' Row 19 shares na_tvrtka_fk 38 with row 02.
        dt.Rows.Add(-1, "Test Naručitelj 19", "10000000019", 38, _
"Vlasnik", "021/000-119", "021/000-219", "098/000-319", "Mostarska", "109", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000019", "", "563412423426777", 10)

        dt.Rows.Add(-1, "Test Naručitelj 20", "10000000020", 37, _
"Direktor", "021/000-120", "021/000-220", "091/000-320", "Hercegovačka", "100", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000020", "", "76762534233424", 20)

        dt.Rows.Add(-1, "Test Naručitelj 21", "10000000021", 17, _
"Zaposlenik", "021/000-121", "021/000-221", "098/000-321", "Sarajevska", "5", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000021", "", "7345234353234", 0)

        dt.Rows.Add(-1, "Test Naručitelj 22", "10000000022", 33, _
"Direktor", "021/000-122", "021/000-222", "098/000-322", "Dobrilina ", "13", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000022", "", "6532462341256", 10)

        dt.Rows.Add(-1, "Test Naručitelj 23", "10000000023", 15, _
"Vlasnik", "021/000-123", "021/000-223", "091/000-323", "Vinodolska", "62", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000023", "", "2340777450006545", 20)

        dt.Rows.Add(-1, "Test Naručitelj 24", "10000000024", 4, _
"Direktor", "021/000-124", "021/000-224", "099/000-324", "Tavelićeva", "24", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000024", "", "54003673523323", 0)

        dt.Rows.Add(-1, "Test Naručitelj 25", "10000000025", 34, _
"Vlasnik", "021/000-125", "021/000-225", "091/000-325", "Šimićeva", "9", _
            "SINJ", 21230, "HRVATSKA", "HR10000000025", "", "234504523405055", 0)

        dt.Rows.Add(-1, "Test Naručitelj 26", "10000000026", 15, _
"Vlasnik", "021/000-126", "021/000-226", "099/000-326", "Težački put", "11", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000026", "", "565722342367", 0)

        dt.Rows.Add(-1, "Test Naručitelj 27", "10000000027", 23, _
"Zaposlenik", "021/000-127", "021/000-227", "099/000-327", "Neslanovac", "3", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000027", "", "7886435632451214", 0)

        dt.Rows.Add(-1, "Test Naručitelj 28", "10000000028", 15, _
"Direktor", "021/000-128", "021/000-228", "091/000-328", "Doverska", "1", _
            "TROGIR", 21220, "HRVATSKA", "HR10000000028", "", "250534523542305340532", 0)

        dt.Rows.Add(-1, "Test Naručitelj 29", "10000000029", 33, _
"Direktor", "021/000-129", "021/000-229", "098/000-329", "Put Sirobuje", "41", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000029", "", "56346565065623", 0)

        ' Row 30's card has 18 digits, which Int64 could hold, but a numeric column would still
        ' drop its leading zero.
        dt.Rows.Add(-1, "Test Naručitelj 30", "10000000030", 6, _
"Direktor", "021/000-130", "021/000-230", "091/000-330", "Iločka", "6", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000030", "", "045345360363565623", 10)

        dt.Rows.Add(-1, "Test Naručitelj 31", "10000000031", 17, _
"Direktor", "021/000-131", "021/000-231", "099/000-331", "Put Firula", "39", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000031", "", "254543605656332", 5)

        dt.Rows.Add(-1, "Test Naručitelj 32", "10000000032", 11, _
"Vlasnik", "021/000-132", "021/000-232", "098/000-332", "Vinogradska", "76", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000032", "", "2353450762342543", 20)

        ' Row 33 holds the fifth and last card with a leading zero, after rows 03, 06, 10 and 30.
        dt.Rows.Add(-1, "Test Naručitelj 33", "10000000033", 5, _
"Direktor", "021/000-133", "021/000-233", "091/000-333", "Draganjina", "29", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000033", "", "0246560356534", 0)

        dt.Rows.Add(-1, "Test Naručitelj 34", "10000000034", 11, _
"Direktor", "021/000-134", "021/000-234", "098/000-334", "Priora Petra", "6", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000034", "", "7535350345304053", 20)

        ' Row 35 repeats street Pujanke from row 08 with house number 24 instead of 6, so a street
        ' name alone does not pick out a row.
        dt.Rows.Add(-1, "Test Naručitelj 35", "10000000035", 11, _
"Zaposlenik", "021/000-135", "021/000-235", "098/000-335", "Pujanke", "24", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000035", "", "88853323424234", 0)

        ' Row 36 shares na_tvrtka_fk 40 with row 13.
        dt.Rows.Add(-1, "Test Naručitelj 36", "10000000036", 40, _
"Vlasnik", "021/000-136", "021/000-236", "091/000-336", "Stepinčeva", "11", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000036", "", "324677342455", 0)

        dt.Rows.Add(-1, "Test Naručitelj 37", "10000000037", 27, _
"Direktor", "021/000-137", "021/000-237", "098/000-337", "Maslinska", "22", _
            "SINJ", 21230, "HRVATSKA", "HR10000000037", "", "7673343346777", 5)

        dt.Rows.Add(-1, "Test Naručitelj 38", "10000000038", 5, _
"Zaposlenik", "021/000-138", "021/000-238", "099/000-338", "Vukovarska", "14", _
            "TROGIR", 21220, "HRVATSKA", "HR10000000038", "", "2346677877322334", 5)

        ' Row 39 shares na_tvrtka_fk 36 with rows 12 and 18.
        dt.Rows.Add(-1, "Test Naručitelj 39", "10000000039", 36, _
"Zaposlenik", "021/000-139", "021/000-239", "091/000-339", "Matoševa", "10", _
            "PODSTRANA", 21312, "HRVATSKA", "HR10000000039", "", "21348987612825412", 0)

        ' Row 40 is the last of the 40 rows. Across all rows, 21 have a discount of 0, 4 have 5, 9
        ' have 10 and 6 have 20.
        dt.Rows.Add(-1, "Test Naručitelj 40", "10000000040", 28, _
"Direktor", "021/000-140", "021/000-240", "099/000-340", "Kukuljevićeva", "20", _
            "SPLIT", 21000, "HRVATSKA", "HR10000000040", "", "3243923894924232", 0)


        ' AcceptChanges is never called, so every row is still in the Added state when the table
        ' is returned.
        Return dt

    End Function

End Class
