' Holds a header record and an in-memory DataTable of line rows whose columns are fixed in the
' constructor, and sums four financial columns of those rows into totals. The constructor sets the
' header defaults and builds the empty table and its view. Callers fill the rows and then must
' call Recalculate_TOTAL, because the totals are not updated when rows change.
' SirovinaExistsIn_List checks for an item ID before a row is added. Both methods read through the
' view, so an active filter narrows what they see.
Imports ZalnoNor.mod_CONVERT_DATA
Imports ZalnoNor.mod_PUBLIC_FUNCTIONS
Imports ZalnoNor.mod_LOG_ERRORS

Public Class cls_sklad_INVENTURA_Item

    Public ID As Integer
    Public Broj As Integer
    Public Nadnevak As Date
    Public Knjizenje As Boolean
    Public Proknjizeno As Boolean
    Public Napomena As String

    Public SirovineList_DTable As DataTable
    Public SirovineList_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Total_Fin_Razlika As Double
    Public Total_Fin_Blagajna As Double
    Public Total_Fin_Zateceno As Double
    Public Total_Fin_PovNak As Double

    Sub New()
        Try

            ' ID starts at -1 and Broj at 1; the Total_Fin fields other than Total_Fin_Razlika are
            ' not set here and keep the Double default of zero.
            Me.ID = -1
            Me.Nadnevak = Now
            Me.Broj = 1
            Me.Knjizenje = False
            Me.Proknjizeno = False
            Me.Napomena = ""

            Me.SortBy_Index = -1
            Me.SortBy_Description = ""

            Me.Total_Fin_Razlika = 0

            ' Column names must match what the two methods below read by name; renaming one makes
            ' them throw, and they then log and return defaults.
            Me.SirovineList_DTable = New DataTable
            Me.SirovineList_DTable.Columns.Add("ins_id_pk", GetType(Integer))
            Me.SirovineList_DTable.Columns.Add("ins_in_id_fk", GetType(Integer))
            Me.SirovineList_DTable.Columns.Add("ins_sir_id_fk", GetType(Integer))
            Me.SirovineList_DTable.Columns.Add("si_ime", GetType(String))
            Me.SirovineList_DTable.Columns.Add("si_jmj", GetType(String))
            Me.SirovineList_DTable.Columns.Add("si_kategorija_fk", GetType(Integer))
            Me.SirovineList_DTable.Columns.Add("sysk_name", GetType(String))
            Me.SirovineList_DTable.Columns.Add("si_grupa_fk", GetType(Integer))
            Me.SirovineList_DTable.Columns.Add("gs_name", GetType(String))
            Me.SirovineList_DTable.Columns.Add("si_min_kolicina", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("si_povratna_naknada", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_sir_stanje_zateceno", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_sir_stanje_kasa", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_sir_stanje_razlika", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_sir_prosj_nab_cijena", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_fin_stanje_zateceno", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_fin_stanje_kasa", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_fin_stanje_razlika", GetType(Double))
            Me.SirovineList_DTable.Columns.Add("ins_pov_nak_razlika", GetType(Double))


            ' Callers' sorts and filters on this view also decide which rows the two methods below
            ' iterate.
            Me.SirovineList_DView = Me.SirovineList_DTable.DefaultView

        Catch ex As Exception
            mod_log_ErrorFileWrite("1030440043" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes all four totals from the rows visible in the view, converting each cell through
    ''' the shared DB-to-app helper. Rounding to two decimals is applied to the finished sums, not
    ''' to each row.
    ''' </summary>
    Public Sub Recalculate_TOTAL()
        Try

            Dim iRow As Integer
            Dim RowCNT As Integer = Me.SirovineList_DView.Count

            ' Resetting first means repeated calls replace the totals instead of adding onto the
            ' previous result.
            Me.Total_Fin_Razlika = 0
            Me.Total_Fin_Blagajna = 0
            Me.Total_Fin_Zateceno = 0
            Me.Total_Fin_PovNak = 0

            For iRow = 0 To RowCNT - 1

                Me.Total_Fin_Zateceno += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView(iRow)("ins_fin_stanje_zateceno"))
                Me.Total_Fin_Blagajna += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView(iRow)("ins_fin_stanje_kasa"))
                Me.Total_Fin_Razlika += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView(iRow)("ins_fin_stanje_razlika"))
                Me.Total_Fin_PovNak += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.SirovineList_DView(iRow)("ins_pov_nak_razlika"))

            Next

            Me.Total_Fin_Zateceno = mod_public_ROUND_DOUBLE(Me.Total_Fin_Zateceno, 2)
            Me.Total_Fin_Blagajna = mod_public_ROUND_DOUBLE(Me.Total_Fin_Blagajna, 2)
            Me.Total_Fin_Razlika = mod_public_ROUND_DOUBLE(Me.Total_Fin_Razlika, 2)
            Me.Total_Fin_PovNak = mod_public_ROUND_DOUBLE(Me.Total_Fin_PovNak, 2)


        Catch ex As Exception
            mod_log_ErrorFileWrite("1030440044" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scans the visible rows linearly and returns True at the first matching ins_sir_id_fk. A row
    ''' hidden by a filter is not found, and an exception is logged and reported as False, so a
    ''' failure reads as "not present".
    ''' </summary>
    Public Function SirovinaExistsIn_List(ByVal sirID As Integer) As Boolean
        SirovinaExistsIn_List = False
        Try

            Dim iRow As Integer
            Dim RowCNT As Integer = Me.SirovineList_DView.Count
            Dim SirovinaID As Integer = -1

            For iRow = 0 To RowCNT - 1
                SirovinaID = mod_convert_data_DB_To_APP_Get_INTEGER(SirovineList_DView(iRow)("ins_sir_id_fk"))
                If SirovinaID = sirID Then
                    Return True
                End If
            Next

            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("44217009" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function


End Class
