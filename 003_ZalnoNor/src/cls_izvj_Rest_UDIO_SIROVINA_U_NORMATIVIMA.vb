' Builds a flat table for printing out of the two tables held in ArtOdrSir_DSet. Each row of table
' 0 is joined to every row of table 1 whose no_sirovina_id_fk equals its si_id_pk. A table-0 row
' that nothing in table 1 matches still gets one row, with its article fields left null. The
' caller must fill ArtOdrSir_DSet first. The builder then publishes the result through
' ArtOdrSir_DTableForPrint and its view, and failures are only logged.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA


#Region "Class_DataSet, Class_DataTable, Class_DataView"

    ''' <summary>
    ''' Input set that the caller fills before the builder runs. Table 0 supplies si_id_pk, si_ime,
    ''' si_jmj, sysk_name and gs_name. Table 1 supplies no_id_pk, no_sirovina_id_fk,
    ''' no_article_id_fk, the ar_ columns, syak_name, ga_name and no_kolicina.
    ''' </summary>
    Public ArtOdrSir_DSet As DataSet
    ''' <summary>
    ''' Set only after a build runs to the end, so a failed build leaves the earlier table (or
    ''' Nothing) in place.
    ''' </summary>
    Public ArtOdrSir_DTableForPrint As DataTable
    ''' <summary>
    ''' The DefaultView of the print table, so it reflects that same table rather than a separate
    ''' copy of rows.
    ''' </summary>
    Public ArtOdrSir_ViewForPrint As DataView

#End Region

#Region "DataTableCreate"

    ''' <summary>
    ''' Nested loop compares every table-0 row with every table-1 row. For example, table-0 ids 5
    ''' and 7 with table-1 keys 5, 5 and 9 give three rows: two for 5, and one null-filled row for
    ''' 7. The row keyed 9 is dropped because it matches no table-0 row.
    ''' </summary>
    Public Sub CreateArtikliOdredeneSirovineDataTable_ForPrint()

        Dim p As Integer
        Dim n As Integer

        Dim curr_kola_SirovinaID As Integer
        Dim arti_reportsirov_DTable As New DataTable

        Try

            ' Column order matters because Rows.Add below fills the columns by position, not by
            ' name.
            arti_reportsirov_DTable.Columns.Add("normativ_ID", Type.GetType("System.Int32"))
            arti_reportsirov_DTable.Columns.Add("SirovinaID", Type.GetType("System.Int32"))
            arti_reportsirov_DTable.Columns.Add("SirovinaName", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("SirovinaJMJ", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("SirovinaKategorija", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("SirovinaGrupa", Type.GetType("System.String"))
            '<--------->
            arti_reportsirov_DTable.Columns.Add("ArticleID", Type.GetType("System.Int32"))
            arti_reportsirov_DTable.Columns.Add("ArticleSifra", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("ArticleName", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("ArticleJMJ", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("ArticleKategorija", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("ArticleGrupa", Type.GetType("System.String"))
            arti_reportsirov_DTable.Columns.Add("ArticleCijena", Type.GetType("System.Double"))
            arti_reportsirov_DTable.Columns.Add("no_kolicina", Type.GetType("System.Double"))

            ' Throws if ArtOdrSir_DSet is Nothing or has fewer than two tables; the Catch below
            ' absorbs this.
            Dim curr_table_a_count As Integer = ArtOdrSir_DSet.Tables(0).Rows.Count
            Dim curr_table_b_count As Integer = ArtOdrSir_DSet.Tables(1).Rows.Count

            Dim yes_used As Boolean = False
            Dim sirov_artic_no_count As Integer
            For p = 0 To curr_table_a_count - 1

                curr_kola_SirovinaID = ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_id_pk")

                ' Reset for each table-0 row so the fallback row depends only on that row's own
                ' matches.
                yes_used = False

                sirov_artic_no_count = 0

                For n = 0 To curr_table_b_count - 1

                    If curr_kola_SirovinaID = ArtOdrSir_DSet.Tables(1).Rows(n).Item("no_sirovina_id_fk") Then

                        arti_reportsirov_DTable.Rows.Add(ArtOdrSir_DSet.Tables(1).Rows(n).Item("no_id_pk"), _
                        ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_id_pk"), _
                        ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_ime"), _
                        ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_jmj"), _
                        ArtOdrSir_DSet.Tables(0).Rows(p).Item("sysk_name"), _
                        ArtOdrSir_DSet.Tables(0).Rows(p).Item("gs_name"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("no_article_id_fk"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("ar_sifra"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("ar_naziv"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("ar_jmj"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("syak_name"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("ga_name"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("ar_cijena"), _
                        ArtOdrSir_DSet.Tables(1).Rows(n).Item("no_kolicina"))

                        sirov_artic_no_count = sirov_artic_no_count + 1
                        yes_used = True

                    End If

                Next n

                ' Guarantees each table-0 row appears at least once in the output, even when
                ' nothing in table 1 refers to it.
                If Not yes_used Then

                    arti_reportsirov_DTable.Rows.Add(DBNull.Value, _
                    ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_id_pk"), _
                    ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_ime"), _
                    ArtOdrSir_DSet.Tables(0).Rows(p).Item("si_jmj"), _
                    ArtOdrSir_DSet.Tables(0).Rows(p).Item("sysk_name"), _
                    ArtOdrSir_DSet.Tables(0).Rows(p).Item("gs_name"), _
                    DBNull.Value, _
                    DBNull.Value, _
                    DBNull.Value, _
                    DBNull.Value, _
                    DBNull.Value, _
                    DBNull.Value, _
                    DBNull.Value, _
                    DBNull.Value)

                End If

            Next p

            ' Assigned only after both loops finish, so consumers never see a partly built table.
            ArtOdrSir_DTableForPrint = arti_reportsirov_DTable
            ArtOdrSir_ViewForPrint = ArtOdrSir_DTableForPrint.DefaultView

        Catch ex As Exception
            ' The exception is written to the log with a fixed code and not rethrown, so the
            ' caller gets no signal that the build failed.
            mod_log_ErrorFileWrite("240006" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
