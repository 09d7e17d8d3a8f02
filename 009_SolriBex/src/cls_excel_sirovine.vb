''' <summary>
''' Converts an imported raw-material sheet into two tables: distinct material groups, and one
''' material row per sheet row. For each raw row the constructor first registers the row's group
''' name, then adds the material itself, so groups appear in first-seen order. GetGridItemVal turns
''' blank and -1 cells into DBNull, category names map to fixed ids, and database keys are left null
''' or -1. Each insert helper catches and shows its own errors, so one bad row does not stop the
''' loop.
''' </summary>
Public Class cls_excel_sirovine
    Public DTable_RAW As DataTable
    Public DTable_SIROVINE_GRUPE As DataTable
    Public DTable_SIROVINE As DataTable

    Public Sub New(ByVal InDSet As DataSet)
        ' This catch only sees failures outside the insert helpers, such as a missing GRUPA SIR
        ' header. Such a failure ends the loop and leaves the remaining rows unread.
        Try
            DTable_RAW = InDSet.Tables(0)

            DTable_SIROVINE_GRUPE = Get_Grupe_Sirovina_DataTable()
            DTable_SIROVINE = Get_Sirovine_DataTable()

            Dim RowCount As Int32 = InDSet.Tables(0).Rows.Count

            Dim GrupaSirovina As String = ""


            For i = 0 To RowCount - 1

                ' The group name is read untrimmed here. Trimming happens inside the insert
                ' helper, so 'A ' and 'A' count as the same group.
                GrupaSirovina = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("GRUPA SIR"))

                Insert_GrupaSirovina_IfNotExists(GrupaSirovina)

                Insert_Sirovina(DTable_RAW.Rows(i))

            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Public Function Get_Grupe_Sirovina_DataTable() As DataTable
        Get_Grupe_Sirovina_DataTable = New DataTable

        With Get_Grupe_Sirovina_DataTable

            .Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
            .Columns.Add("gs_id_pk", Type.GetType("System.Int32"))
            .Columns.Add("gs_name", Type.GetType("System.String"))

        End With

    End Function

    Public Function Get_Sirovine_DataTable() As DataTable
        Get_Sirovine_DataTable = New DataTable

        With Get_Sirovine_DataTable

            .Columns.Add("si_id_pk", Type.GetType("System.Int32"))
            .Columns.Add("si_type", Type.GetType("System.Int32"))
            .Columns.Add("si_sifra", Type.GetType("System.String"))
            .Columns.Add("si_ime", Type.GetType("System.String"))
            .Columns.Add("si_jmj", Type.GetType("System.String"))
            .Columns.Add("si_pdv_id_fk", Type.GetType("System.Int32"))
            .Columns.Add("si_pdv_POSTOTAK", Type.GetType("System.Int32"))
            .Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
            .Columns.Add("si_min_kolicina", Type.GetType("System.Double"))
            .Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
            .Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
            .Columns.Add("si_grupa_name", Type.GetType("System.String"))
            .Columns.Add("si_kalo", Type.GetType("System.Double"))

        End With

    End Function

    ''' <summary>
    ''' Adds a group only if no existing gs_name equals it after both sides are trimmed, and the
    ''' comparison is case-sensitive. SIMU_ID is the row count before the add, so groups are
    ''' numbered 0, 1, 2 in first-seen order, while gs_id_pk stays -1. The empty-name check runs
    ''' before trimming.
    ''' </summary>
    Public Sub Insert_GrupaSirovina_IfNotExists(ByVal GrupaSirovina_Name As String)
        Try


            If GrupaSirovina_Name = "" Then Exit Sub

            Dim RcSg As Int32 = DTable_SIROVINE_GRUPE.Rows.Count

            Dim Exists As Boolean = False

            For k = 0 To RcSg - 1
                If mod_convert_data_DB_To_APP_Get_TEXT(DTable_SIROVINE_GRUPE.Rows(k)("gs_name")).Trim = GrupaSirovina_Name.Trim Then
                    Exists = True
                    Exit For
                End If
            Next

            If Exists = False Then
                DTable_SIROVINE_GRUPE.Rows.Add(DTable_SIROVINE_GRUPE.Rows.Count, _
                                                               -1, _
                                                               GrupaSirovina_Name.Trim)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub Insert_Sirovina(ByVal inRow As DataRow)
        Try

            Dim SiType As Int32

            Dim STip As String = mod_convert_data_DB_To_APP_Get_TEXT(GetGridItemVal(inRow("TIP")))

            ' A TIP of TROŠAK in any letter case gives type 1. Anything else, including an empty
            ' cell, gives 0.
            If STip.ToUpper = "TROŠAK" Then
                SiType = 1
            Else
                SiType = 0
            End If

            ' Passes thirteen values in the column order of Get_Sirovine_DataTable.
            ' GetGridItemVal(-1) always yields DBNull, so si_id_pk, si_pdv_id_fk and si_grupa_fk
            ' are left null, and the group is carried only by name in si_grupa_name. Empty PDV,
            ' MIN KOL, POV NAK or KALO cells also become DBNull.
            DTable_SIROVINE.Rows.Add(GetGridItemVal(-1), _
                                                    SiType, _
                                                    GetGridItemVal(inRow("SIFRA")), _
                                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(GetGridItemVal(inRow("NAZIV SIROVINE"))).Trim), _
                                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(GetGridItemVal(inRow("SI JMJ"))).Trim), _
                                                    GetGridItemVal(-1), _
                                                    GetGridItemVal(inRow("PDV (%)")), _
                                                    GetGridItemVal(GetKategorijaID(inRow("KATEG").ToString)), _
                                                    GetGridItemVal(inRow("MIN KOL")), _
                                                    GetGridItemVal(inRow("POV NAK")), _
                                                    GetGridItemVal(-1), _
                                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(GetGridItemVal(inRow("GRUPA SIR"))).Trim), _
                                                    GetGridItemVal(inRow("KALO")))


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Prepares a cell for storage. DBNull, any value whose text is empty and any value whose text
    ''' is "-1" all become DBNull, and other values pass through unchanged. For example, 0 stays 0,
    ''' while both the integer -1 and the string "-1" become DBNull. If inVal is Nothing, ToString
    ''' throws, and the catch returns DBNull.
    ''' </summary>
    Public Function GetGridItemVal(ByVal inVal As Object) As Object
        Try

            If inVal Is System.DBNull.Value Then Return System.DBNull.Value
            If inVal.ToString = "" Then Return System.DBNull.Value
            If inVal.ToString = "-1" Then Return System.DBNull.Value

            Return inVal


        Catch ex As Exception
            Return System.DBNull.Value
        End Try
    End Function


    ''' <summary>
    ''' Matches the exact, case-sensitive category text. Unknown values fall back to 4, the same id
    ''' as TRGOVINA, so 'hrana' or 'HRANA ' gives 4.
    ''' </summary>
    Public Function GetKategorijaID(ByVal KategorijaNaziv As String) As Int32

        Select Case KategorijaNaziv
            Case "PIĆE"
                Return 1
            Case "HRANA"
                Return 2
            Case "OSTALO"
                Return 3
            Case "TRGOVINA"
                Return 4
            Case Else
                Return 4
        End Select

    End Function


End Class
