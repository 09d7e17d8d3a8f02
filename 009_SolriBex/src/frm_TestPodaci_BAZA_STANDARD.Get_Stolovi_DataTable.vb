' Produces a fixed set of table records for testing, built entirely in memory without touching a
' database. One function defines seven typed columns, fills 57 hand-placed rows split across four
' ts_id_fk values, pads the numbering up to 200 with rows that have no position, and returns the
' table.
Imports System.Data.SqlClient

Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call builds and returns a new, independent DataTable, so a caller can change the result
    ''' without affecting later calls.
    ''' </summary>
    Public Function Get_Stolovi_DataTable() As DataTable

        Dim dt_stolovi As DataTable = New DataTable()
        ' Rows.Add below fills columns by position, so this column order decides where every value
        ' lands; reordering or inserting a column shifts the values in every row.
        dt_stolovi.Columns.Add("st_id_pk", Type.GetType("System.Int32"))
        dt_stolovi.Columns.Add("st_name", Type.GetType("System.String"))
        dt_stolovi.Columns.Add("st_description", Type.GetType("System.String"))
        dt_stolovi.Columns.Add("st_pos_x", Type.GetType("System.Double"))
        dt_stolovi.Columns.Add("st_pos_y", Type.GetType("System.Double"))
        dt_stolovi.Columns.Add("ts_id_fk", Type.GetType("System.Int32"))
        dt_stolovi.Columns.Add("st_shape_id", Type.GetType("System.Int32"))

        ' Traced by position, this row gives st_id_pk -1, st_name the number 1 stored as the text
        ' "1", st_description "Stol 1", st_pos_x 50, st_pos_y 20, ts_id_fk 401 and st_shape_id 1;
        ' every row uses -1 as its st_id_pk.
        dt_stolovi.Rows.Add(-1, 1, "Stol 1", 50, 20, 401, 1)
        dt_stolovi.Rows.Add(-1, 2, "Stol 2", 190, 20, 401, 1)
        dt_stolovi.Rows.Add(-1, 3, "Stol 3", 330, 20, 401, 1)
        dt_stolovi.Rows.Add(-1, 4, "Stol 4", 470, 20, 401, 1)
        dt_stolovi.Rows.Add(-1, 5, "Stol 5", 220, 370, 401, 1)
        dt_stolovi.Rows.Add(-1, 6, "Stol 6", 360, 370, 401, 1)
        dt_stolovi.Rows.Add(-1, 7, "Stol 7", 500, 370, 401, 1)
        dt_stolovi.Rows.Add(-1, 8, "Stol 8", 635, 370, 401, 1)
        dt_stolovi.Rows.Add(-1, 9, "Stol 9", 630, 10, 401, 3)
        dt_stolovi.Rows.Add(-1, 10, "Stol 10", 795, 10, 401, 3)
        dt_stolovi.Rows.Add(-1, 11, "Stol 11", 815, 175, 401, 4)
        dt_stolovi.Rows.Add(-1, 12, "Stol 12", 815, 335, 401, 4)
        dt_stolovi.Rows.Add(-1, 13, "Stol 13", 15, 315, 401, 5)
        dt_stolovi.Rows.Add(-1, 14, "Stol 14", 15, 140, 401, 6)
        dt_stolovi.Rows.Add(-1, 15, "Stol 15", 275, 160, 401, 2)
        dt_stolovi.Rows.Add(-1, 16, "Stol 16", 545, 160, 401, 2)
        ' Rows 17 to 31 carry ts_id_fk 402, and their coordinates start again near the origin
        ' instead of continuing from the 401 rows.
        dt_stolovi.Rows.Add(-1, 17, "Stol 17", 30, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 18, "Stol 18", 170, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 19, "Stol 19", 310, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 20, "Stol 20", 450, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 21, "Stol 21", 575, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 22, "Stol 22", 700, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 23, "Stol 23", 825, 10, 402, 1)
        dt_stolovi.Rows.Add(-1, 24, "Stol 24", 825, 130, 402, 1)
        dt_stolovi.Rows.Add(-1, 25, "Stol 25", 825, 250, 402, 1)
        dt_stolovi.Rows.Add(-1, 26, "Stol 26", 825, 370, 402, 1)
        dt_stolovi.Rows.Add(-1, 27, "Stol 27", 75, 160, 402, 2)
        dt_stolovi.Rows.Add(-1, 28, "Stol 28", 330, 160, 402, 2)
        dt_stolovi.Rows.Add(-1, 29, "Stol 29", 575, 160, 402, 2)
        dt_stolovi.Rows.Add(-1, 30, "Stol 30", 565, 370, 402, 1)
        dt_stolovi.Rows.Add(-1, 31, "Stol 31", 695, 370, 402, 1)
        ' Rows 32 to 42 carry ts_id_fk 403 and use only shapes 3 and 4.
        dt_stolovi.Rows.Add(-1, 32, "Stol 32", 25, 25, 403, 3)
        dt_stolovi.Rows.Add(-1, 33, "Stol 33", 290, 25, 403, 3)
        dt_stolovi.Rows.Add(-1, 34, "Stol 34", 560, 25, 403, 3)
        dt_stolovi.Rows.Add(-1, 35, "Stol 35", 810, 25, 403, 4)
        dt_stolovi.Rows.Add(-1, 36, "Stol 36", 25, 190, 403, 3)
        dt_stolovi.Rows.Add(-1, 37, "Stol 37", 290, 190, 403, 3)
        dt_stolovi.Rows.Add(-1, 38, "Stol 38", 560, 190, 403, 3)
        dt_stolovi.Rows.Add(-1, 39, "Stol 39", 810, 175, 403, 4)
        dt_stolovi.Rows.Add(-1, 40, "Stol 40", 165, 350, 403, 4)
        dt_stolovi.Rows.Add(-1, 41, "Stol 41", 420, 350, 403, 4)
        dt_stolovi.Rows.Add(-1, 42, "Stol 42", 695, 350, 403, 4)
        ' Rows 43 to 57 carry ts_id_fk 404: rows 43 to 46 use shape 5, rows 47 to 50 use shape 6,
        ' and rows 51 to 57 use shape 1.
        dt_stolovi.Rows.Add(-1, 43, "Stol 43", 30, 15, 404, 5)
        dt_stolovi.Rows.Add(-1, 44, "Stol 44", 280, 15, 404, 5)
        dt_stolovi.Rows.Add(-1, 45, "Stol 45", 525, 15, 404, 5)
        dt_stolovi.Rows.Add(-1, 46, "Stol 46", 765, 15, 404, 5)
        dt_stolovi.Rows.Add(-1, 47, "Stol 47", 35, 320, 404, 6)
        dt_stolovi.Rows.Add(-1, 48, "Stol 48", 275, 320, 404, 6)
        dt_stolovi.Rows.Add(-1, 49, "Stol 49", 530, 320, 404, 6)
        dt_stolovi.Rows.Add(-1, 50, "Stol 50", 770, 320, 404, 6)
        dt_stolovi.Rows.Add(-1, 51, "Stol 51", 30, 200, 404, 1)
        dt_stolovi.Rows.Add(-1, 52, "Stol 52", 165, 200, 404, 1)
        dt_stolovi.Rows.Add(-1, 53, "Stol 53", 295, 200, 404, 1)
        dt_stolovi.Rows.Add(-1, 54, "Stol 54", 425, 200, 404, 1)
        dt_stolovi.Rows.Add(-1, 55, "Stol 55", 560, 200, 404, 1)
        dt_stolovi.Rows.Add(-1, 56, "Stol 56", 695, 200, 404, 1)
        dt_stolovi.Rows.Add(-1, 57, "Stol 57", 830, 200, 404, 1)

        ' The range is inclusive, so this adds 143 rows numbered 58 to 200, each with -1 for both
        ' coordinates and for ts_id_fk and with shape 1, leaving the table at 200 rows.
        For i As Integer = 58 To 200
            dt_stolovi.Rows.Add(-1, i, "Stol " & i, -1, -1, -1, 1)
        Next i

        Return dt_stolovi
    End Function
End Class
