' Builds a fresh in-memory DataTable of fixed test rows for this form, defining a fifteen-column
' schema and filling it with ten rows. Each call creates a new table, so edits to one returned
' table never reach the next.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form

    Public Function Get_Konobari_DataTable() As DataTable
        Dim dt As New DataTable
        ' Rows.Add below fills values by position, so this column order is the contract; inserting
        ' or reordering a column shifts every row's values and can fail conversion, e.g. a string
        ' landing in the Int32 or DateTime column.
        dt.Columns.Add("kn_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("kn_name", Type.GetType("System.String"))
        dt.Columns.Add("kn_oznaka", Type.GetType("System.String"))
        dt.Columns.Add("kn_sifra", Type.GetType("System.String"))
        dt.Columns.Add("kn_oib", Type.GetType("System.String"))
        dt.Columns.Add("kn_barcode", Type.GetType("System.String"))
        dt.Columns.Add("kn_adresa", Type.GetType("System.String"))
        dt.Columns.Add("kn_mjesto", Type.GetType("System.String"))
        dt.Columns.Add("kn_tel", Type.GetType("System.String"))
        dt.Columns.Add("kn_mob", Type.GetType("System.String"))
        ' kn_work_start is filled relative to Now in the rows, so its values change with each
        ' call: Now.AddDays(-4) at noon gives noon four days earlier.
        dt.Columns.Add("kn_work_start", Type.GetType("System.DateTime"))
        dt.Columns.Add("kn_work_end", Type.GetType("System.DateTime"))
        dt.Columns.Add("kn_active", Type.GetType("System.Boolean"))
        dt.Columns.Add("kn_note", Type.GetType("System.String"))
        dt.Columns.Add("kn_status", Type.GetType("System.String"))
        ' Every row passes -1 for kn_id_pk, so ids are not unique here, and no primary key is set.
        ' Each row has no kn_work_end, kn_active True and an empty note.
        dt.Rows.Add(-1, "Petar Horvat", "001", "1", "00000000001", "236093302323", "Testna ulica 1", "21000 SPLIT", "021/000-001", "098/000-0001", Now, Nothing, True, "", "K")
        dt.Rows.Add(-1, "Luka Kovačević", "002", "2", "00000000002", "553792321242", "Testna ulica 2", "21000 SPLIT", "021/000-002", "098/000-0002", Now.AddDays(-1), Nothing, True, "", "K")
        dt.Rows.Add(-1, "Ana Perić", "003", "3", "00000000003", "1034509229023", "Testna ulica 3", "21210 SOLIN", "021/000-003", "091/000-0003", Now.AddDays(-2), Nothing, True, "", "K")
        dt.Rows.Add(-1, "Maja Knežević", "004", "4", "00000000004", "892230453345", "Testna ulica 4", "21000 SPLIT", "021/000-004", "091/000-0004", Now.AddDays(-4), Nothing, True, "", "K")
        dt.Rows.Add(-1, "Lucija Pavlović", "005", "5", "00000000005", "400563200512", "Testna ulica 5", "21220 TROGIR", "021/000-005", "099/000-0005", Now.AddDays(-23), Nothing, True, "", "K")
        ' kn_status is "K" for the first five rows and "V" from here on.
        dt.Rows.Add(-1, "Tomislav Blažević", "006", "6", "00000000006", "115953289401", "Testna ulica 6", "21000 SPLIT", "021/000-006", "099/000-0006", Now.AddDays(-7), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Josip Grgić", "007", "7", "00000000007", "772126548323", "Testna ulica 7", "21000 SPLIT", "021/000-007", "098/000-0007", Now.AddDays(-15), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Katarina Šarić", "008", "8", "00000000008", "103484456789", "Testna ulica 8", "21000 SPLIT", "021/000-008", "091/000-0008", Now.AddDays(-9), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Nikolina Lovrić", "009", "9", "00000000009", "421743754712", "Testna ulica 9", "21210 SOLIN", "021/000-009", "098/000-0009", Now.AddDays(-34), Nothing, True, "", "V")
        dt.Rows.Add(-1, "Dario Matić", "010", "10", "00000000010", "223908700811", "Testna ulica 10", "21000 SPLIT", "021/000-010", "099/000-0010", Now.AddDays(-14), Nothing, True, "", "V")

        ' The returned rows are still in the Added state, since AcceptChanges is never called.
        Return dt
    End Function

End Class
