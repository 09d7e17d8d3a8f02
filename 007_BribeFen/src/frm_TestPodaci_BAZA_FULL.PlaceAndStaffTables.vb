' Builds two in-memory DataTables of fixed sample rows: one for dispatch locations and one for
' staff. Each function creates a fresh table, defines its columns, fills it with hard-coded rows
' and hands it to the caller, so no state is shared between calls. Row values are matched to
' columns by position, so the order of the value list must follow the order of the column
' definitions.
Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits System.Windows.Forms.Form

    Public Function Get_MjestaOtpreme_DataTable() As DataTable


        Dim dt_MjestoOtpreme As New DataTable
        ' SIMU_ID carries the distinct values 351 to 354, while mo_id_pk is -1 in every row, so
        ' only SIMU_ID tells these rows apart.
        dt_MjestoOtpreme.Columns.Add("SIMU_ID", GetType(Integer))
        dt_MjestoOtpreme.Columns.Add("mo_id_pk", GetType(Integer))
        dt_MjestoOtpreme.Columns.Add("mo_oznaka", GetType(String))
        dt_MjestoOtpreme.Columns.Add("mo_note", GetType(String))

        ' Rows.Add assigns values by position, so each row needs exactly four values in column
        ' order.
        dt_MjestoOtpreme.Rows.Add(351, -1, "Poslovnica u Zagrebu", "")
        dt_MjestoOtpreme.Rows.Add(352, -1, "Poslovnica u Zadru", "")
        dt_MjestoOtpreme.Rows.Add(353, -1, "Poslovnica u Šibeniku", "")
        dt_MjestoOtpreme.Rows.Add(354, -1, "Poslovnica u Dubrovniku", "")

        Return dt_MjestoOtpreme

    End Function



    Public Function Get_Djelatnici_DataTable() As DataTable

        Dim dt_djelatnici As New DataTable
        ' dj_id_pk is -1 for every row; dj_oznaka holds a zero-padded three-digit number and
        ' dj_sifra the same number unpadded, for example "001" and "1".
        dt_djelatnici.Columns.Add("dj_id_pk", GetType(Integer))
        dt_djelatnici.Columns.Add("dj_name", GetType(String))
        dt_djelatnici.Columns.Add("dj_oznaka", GetType(String))
        dt_djelatnici.Columns.Add("dj_sifra", GetType(String))

        dt_djelatnici.Columns.Add("dj_oib", GetType(String))
        dt_djelatnici.Columns.Add("dj_barcode", GetType(String))

        dt_djelatnici.Columns.Add("dj_adresa", GetType(String))
        dt_djelatnici.Columns.Add("dj_mjesto", GetType(String))

        dt_djelatnici.Columns.Add("dj_tel", GetType(String))
        dt_djelatnici.Columns.Add("dj_mob", GetType(String))
        dt_djelatnici.Columns.Add("dj_work_start", GetType(DateTime))
        dt_djelatnici.Columns.Add("dj_work_end", GetType(DateTime))
        dt_djelatnici.Columns.Add("dj_active", GetType(Boolean))
        dt_djelatnici.Columns.Add("dj_note", GetType(String))
        dt_djelatnici.Columns.Add("dj_status", GetType(String))


        ' Each row supplies 15 values in column order, so adding or reordering a column means
        ' editing every row. dj_work_start is computed from Now at call time, so two calls give
        ' different timestamps, and dj_work_end is left unset by passing Nothing.
        dt_djelatnici.Rows.Add(-1, "Mario Jurković", "001", "1", "54737400761", "236093302323", "Hercegovačka 9", "21000 SPLIT", "012/345-545", "098/398-6464", Now, Nothing, True, "", "D")
        dt_djelatnici.Rows.Add(-1, "Goran Banović", "002", "2", "10085080739", "553792321242", "Vukovarska 85", "21000 SPLIT", "012/436-645", "098/363-3647", Now.AddDays(-1), Nothing, True, "", "D")
        dt_djelatnici.Rows.Add(-1, "Ivana Boban", "003", "3", "80675488259", "1034509229023", "Stonska 8", "21210 SOLIN", "012/734-543", "091/856-4751", Now.AddDays(-2), Nothing, True, "", "D")
        dt_djelatnici.Rows.Add(-1, "Jasna Vulić", "004", "4", "51478635800", "892230453345", "Biokovska 17", "21000 SPLIT", "012/552-112", "091/234-3530", Now.AddDays(-4), Nothing, True, "", "D")
        dt_djelatnici.Rows.Add(-1, "Marina Tomasović", "005", "5", "73645317800", "400563200512", "Radićeva 3", "21220 TROGIR", "012/734-343", "099/555-2342", Now.AddDays(-23), Nothing, True, "", "D")
        ' dj_status changes from "D" to "V" here, giving five rows with each value.
        dt_djelatnici.Rows.Add(-1, "Ante Marić", "006", "6", "40248460236", "115953289401", "Ostravska 42", "21000 SPLIT", "012/474-744", "099/532-6536", Now.AddDays(-7), Nothing, True, "", "V")
        dt_djelatnici.Rows.Add(-1, "Ivan Babić", "007", "7", "22665843019", "772126548323", "Lučićeva 13", "21000 SPLIT", "012/335-345", "098/745-8574", Now.AddDays(-15), Nothing, True, "", "V")
        dt_djelatnici.Rows.Add(-1, "Marijana Nikolić", "008", "8", "58447613605", "103484456789", "Ruđera Boškovića 20", "21000 SPLIT", "012/445-743", "091/162-9745", Now.AddDays(-9), Nothing, True, "", "V")
        dt_djelatnici.Rows.Add(-1, "Vesna Gašperov", "009", "9", "26873734132", "421743754712", "Riječka 56", "21210 SOLIN", "012/764-234", "098/654-4377", Now.AddDays(-34), Nothing, True, "", "V")
        dt_djelatnici.Rows.Add(-1, "Zoran Ćurić", "010", "10", "64556380100", "223908700811", "Krležina 4", "21000 SPLIT", "012/346-223", "099/345-4566", Now.AddDays(-14), Nothing, True, "", "V")

        ' A new table is returned on every call, so callers may change it without affecting later
        ' calls.
        Return dt_djelatnici

    End Function



End Class
