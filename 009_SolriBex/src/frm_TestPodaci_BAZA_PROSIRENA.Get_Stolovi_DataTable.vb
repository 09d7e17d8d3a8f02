' Builds an in-memory DataTable of 200 rows for this form, each tying a numbered entry to x/y
' coordinates, a ts_id_fk group and a st_shape_id code. Rows 1 to 94 are written out one by one,
' grouped by ts_id_fk values 401 to 412. Rows 95 to 200 come from a loop and carry -1 in the
' coordinate and group columns. Nothing is read from or written to a database, and each call
' returns a fresh table with no shared state.
Option Strict Off
Option Explicit On

Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call rebuilds every row from scratch into a new table, so changes the caller makes to
    ''' one result never reach another.
    ''' </summary>
    Function Get_Stolovi_DataTable() As DataTable
        ' The table gets no primary key or unique constraint, so it accepts the -1 written into
        ' st_id_pk on every row even though the value repeats.
        Dim dt As New DataTable
        ' Rows.Add(Object()) fills columns by position, so every array below must list its values
        ' in exactly this seven-column order.
        dt.Columns.Add("st_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("st_name", Type.GetType("System.String"))
        dt.Columns.Add("st_description", Type.GetType("System.String"))
        dt.Columns.Add("st_pos_x", Type.GetType("System.Double"))
        dt.Columns.Add("st_pos_y", Type.GetType("System.Double"))
        dt.Columns.Add("ts_id_fk", Type.GetType("System.Int32"))
        dt.Columns.Add("st_shape_id", Type.GetType("System.Int32"))

        ' By position, this row gets st_id_pk -1 and st_name 1, which the String column stores as
        ' the text "1". It also gets st_description "Stol 1", st_pos_x 50, st_pos_y 20, ts_id_fk
        ' 401 and st_shape_id 1, and every row below maps the same way. The integer literals land
        ' in the Double columns as 50.0 and 20.0.
        dt.Rows.Add(New Object() {-1, 1, "Stol 1", 50, 20, 401, 1})
        dt.Rows.Add(New Object() {-1, 2, "Stol 2", 190, 20, 401, 1})
        dt.Rows.Add(New Object() {-1, 3, "Stol 3", 330, 20, 401, 1})
        dt.Rows.Add(New Object() {-1, 4, "Stol 4", 470, 20, 401, 1})
        dt.Rows.Add(New Object() {-1, 5, "Stol 5", 600, 20, 401, 1})
        dt.Rows.Add(New Object() {-1, 6, "Stol 6", 730, 20, 401, 1})
        dt.Rows.Add(New Object() {-1, 7, "Stol 7", 870, 20, 401, 1})
        ' In group 401, rows 1 to 7 share y = 20 and step along x, while row 8 keeps row 7's x of
        ' 870 and moves down to y = 175.
        dt.Rows.Add(New Object() {-1, 8, "Stol 8", 870, 175, 401, 1})
        dt.Rows.Add(New Object() {-1, 9, "Stol 9", 30, 275, 401, 3})
        dt.Rows.Add(New Object() {-1, 10, "Stol 10", 230, 275, 401, 3})
        dt.Rows.Add(New Object() {-1, 11, "Stol 11", 495, 275, 401, 4})
        dt.Rows.Add(New Object() {-1, 12, "Stol 12", 685, 275, 401, 4})
        ' Coordinates start again at small values in group 402, so rows from different groups
        ' overlap: row 13 sits at 40,30, near row 1 at 50,20.
        dt.Rows.Add(New Object() {-1, 13, "Stol 13", 40, 30, 402, 5})
        dt.Rows.Add(New Object() {-1, 14, "Stol 14", 30, 245, 402, 6})
        dt.Rows.Add(New Object() {-1, 15, "Stol 15", 575, 20, 402, 2})
        dt.Rows.Add(New Object() {-1, 16, "Stol 16", 800, 20, 402, 2})
        dt.Rows.Add(New Object() {-1, 17, "Stol 17", 265, 125, 402, 1})
        dt.Rows.Add(New Object() {-1, 18, "Stol 18", 420, 125, 402, 1})
        dt.Rows.Add(New Object() {-1, 19, "Stol 19", 265, 295, 402, 1})
        dt.Rows.Add(New Object() {-1, 20, "Stol 20", 420, 295, 402, 1})

        ' Row 21 sits at exactly 0,0, a real coordinate that differs from the -1 written into rows
        ' 95 onward.
        dt.Rows.Add(New Object() {-1, 21, "Stol 21", 0, 0, 403, 1})
        dt.Rows.Add(New Object() {-1, 22, "Stol 22", 100, 95, 403, 1})
        dt.Rows.Add(New Object() {-1, 23, "Stol 23", 260, 70, 403, 1})
        dt.Rows.Add(New Object() {-1, 24, "Stol 24", 415, 40, 403, 1})
        dt.Rows.Add(New Object() {-1, 25, "Stol 25", 575, 20, 403, 1})
        dt.Rows.Add(New Object() {-1, 26, "Stol 26", 725, 5, 403, 1})
        dt.Rows.Add(New Object() {-1, 27, "Stol 27", 70, 230, 403, 2})
        dt.Rows.Add(New Object() {-1, 28, "Stol 28", 290, 230, 403, 2})
        dt.Rows.Add(New Object() {-1, 29, "Stol 29", 515, 230, 403, 2})

        dt.Rows.Add(New Object() {-1, 30, "Stol 30", 770, 320, 403, 1})
        dt.Rows.Add(New Object() {-1, 31, "Stol 31", 890, 320, 403, 1})

        dt.Rows.Add(New Object() {-1, 32, "Stol 32", 850, 135, 403, 3})

        '404
        dt.Rows.Add(New Object() {-1, 33, "Stol 33", 60, 30, 404, 3})
        dt.Rows.Add(New Object() {-1, 34, "Stol 34", 240, 30, 404, 3})
        dt.Rows.Add(New Object() {-1, 35, "Stol 35", 435, 30, 404, 4})
        dt.Rows.Add(New Object() {-1, 36, "Stol 36", 620, 30, 404, 3})
        dt.Rows.Add(New Object() {-1, 37, "Stol 37", 815, 30, 404, 3})
        dt.Rows.Add(New Object() {-1, 38, "Stol 38", 80, 270, 404, 3})
        dt.Rows.Add(New Object() {-1, 39, "Stol 39", 335, 275, 404, 4})
        dt.Rows.Add(New Object() {-1, 40, "Stol 40", 555, 275, 404, 4})
        dt.Rows.Add(New Object() {-1, 41, "Stol 41", 765, 275, 404, 4})

        '405
        dt.Rows.Add(New Object() {-1, 42, "Stol 42", 5, 15, 405, 4})
        dt.Rows.Add(New Object() {-1, 43, "Stol 43", 205, 10, 405, 5})
        dt.Rows.Add(New Object() {-1, 44, "Stol 44", 380, 10, 405, 5})
        dt.Rows.Add(New Object() {-1, 45, "Stol 45", 555, 10, 405, 5})
        dt.Rows.Add(New Object() {-1, 46, "Stol 46", 10, 250, 405, 5})
        dt.Rows.Add(New Object() {-1, 47, "Stol 47", 195, 250, 405, 6})
        dt.Rows.Add(New Object() {-1, 48, "Stol 48", 375, 250, 405, 6})
        dt.Rows.Add(New Object() {-1, 49, "Stol 49", 555, 250, 405, 6})
        dt.Rows.Add(New Object() {-1, 50, "Stol 50", 735, 250, 405, 6})
        ' Rows 51 to 53 close group 405 with shape 1 at x values from 790 to 900, after eight rows
        ' that use shapes 4 to 6.
        dt.Rows.Add(New Object() {-1, 51, "Stol 51", 900, 130, 405, 1})
        dt.Rows.Add(New Object() {-1, 52, "Stol 52", 900, 15, 405, 1})
        dt.Rows.Add(New Object() {-1, 53, "Stol 53", 790, 15, 405, 1})

        '406
        dt.Rows.Add(New Object() {-1, 54, "Stol 54", 25, 15, 406, 1})
        dt.Rows.Add(New Object() {-1, 55, "Stol 55", 150, 15, 406, 1})
        dt.Rows.Add(New Object() {-1, 56, "Stol 56", 270, 15, 406, 1})
        dt.Rows.Add(New Object() {-1, 57, "Stol 57", 150, 145, 406, 1})
        dt.Rows.Add(New Object() {-1, 58, "Stol 58", 355, 185, 406, 5})
        dt.Rows.Add(New Object() {-1, 59, "Stol 59", 625, 250, 406, 5})
        dt.Rows.Add(New Object() {-1, 60, "Stol 60", 625, 70, 406, 5})
        dt.Rows.Add(New Object() {-1, 61, "Stol 61", 830, 70, 406, 5})
        dt.Rows.Add(New Object() {-1, 62, "Stol 62", 830, 250, 406, 5})

        '407
        dt.Rows.Add(New Object() {-1, 63, "Stol 63", 90, 25, 407, 5})
        dt.Rows.Add(New Object() {-1, 64, "Stol 64", 295, 30, 407, 5})
        dt.Rows.Add(New Object() {-1, 65, "Stol 65", 500, 30, 407, 5})
        dt.Rows.Add(New Object() {-1, 66, "Stol 66", 700, 30, 407, 5})
        dt.Rows.Add(New Object() {-1, 67, "Stol 67", 90, 250, 407, 5})
        dt.Rows.Add(New Object() {-1, 68, "Stol 68", 700, 250, 407, 5})

        '408
        dt.Rows.Add(New Object() {-1, 69, "Stol 69", 5, 5, 408, 5})
        dt.Rows.Add(New Object() {-1, 70, "Stol 70", 180, 10, 408, 5})
        dt.Rows.Add(New Object() {-1, 71, "Stol 71", 355, 10, 408, 5})
        dt.Rows.Add(New Object() {-1, 72, "Stol 72", 530, 10, 408, 5})
        dt.Rows.Add(New Object() {-1, 73, "Stol 73", 830, 5, 408, 5})

        dt.Rows.Add(New Object() {-1, 74, "Stol 74", 60, 305, 408, 1})
        dt.Rows.Add(New Object() {-1, 75, "Stol 75", 210, 305, 408, 1})

        '409
        dt.Rows.Add(New Object() {-1, 76, "Stol 76", 70, 30, 409, 3})
        dt.Rows.Add(New Object() {-1, 77, "Stol 77", 290, 30, 409, 3})
        dt.Rows.Add(New Object() {-1, 78, "Stol 78", 495, 30, 409, 3})
        dt.Rows.Add(New Object() {-1, 79, "Stol 79", 690, 30, 409, 3})
        dt.Rows.Add(New Object() {-1, 80, "Stol 80", 70, 275, 409, 4})

        dt.Rows.Add(New Object() {-1, 81, "Stol 81", 880, 180, 409, 1})
        ' Row 82 follows row 81 but has the smaller x, so row order does not follow position order
        ' within a group.
        dt.Rows.Add(New Object() {-1, 82, "Stol 82", 695, 280, 409, 4})

        '410
        dt.Rows.Add(New Object() {-1, 83, "Stol 83", 10, 310, 410, 1})
        dt.Rows.Add(New Object() {-1, 84, "Stol 84", 185, 205, 410, 1})
        dt.Rows.Add(New Object() {-1, 85, "Stol 85", 375, 85, 410, 1})
        dt.Rows.Add(New Object() {-1, 86, "Stol 86", 570, 10, 410, 1})
        dt.Rows.Add(New Object() {-1, 87, "Stol 87", 725, 205, 410, 2})

        '411
        dt.Rows.Add(New Object() {-1, 88, "Stol 88", 230, 5, 411, 2})
        dt.Rows.Add(New Object() {-1, 89, "Stol 89", 580, 5, 411, 2})
        dt.Rows.Add(New Object() {-1, 90, "Stol 90", 230, 230, 411, 2})
        dt.Rows.Add(New Object() {-1, 91, "Stol 91", 580, 230, 411, 2})

        '412
        dt.Rows.Add(New Object() {-1, 92, "Stol 92", 205, 175, 412, 4})
        dt.Rows.Add(New Object() {-1, 93, "Stol 93", 420, 175, 412, 4})
        ' Row 94 is the last written-out row; ts_id_fk values so far run from 401 to 412 without
        ' gaps, and st_shape_id values run from 1 to 6.
        dt.Rows.Add(New Object() {-1, 94, "Stol 94", 635, 175, 412, 4})

        ' Pads the table to 200 rows: i = 95 adds {-1, 95, "Stol 95", -1, -1, -1, 1}, and the loop
        ' runs through i = 200 inclusive, adding 106 rows in all.
        For i As Integer = 95 To 200
            ' CStr(i) builds the description text. These rows hold -1 in st_pos_x, st_pos_y and
            ' ts_id_fk, so a filter on any ts_id_fk from 401 to 412 does not select them.
            dt.Rows.Add(New Object() {-1, i, "Stol " & CStr(i), -1, -1, -1, 1})
        Next

        ' Every row added through Rows.Add keeps RowState Added, because AcceptChanges is not
        ' called before the table is returned.
        Return dt
    End Function

End Class
