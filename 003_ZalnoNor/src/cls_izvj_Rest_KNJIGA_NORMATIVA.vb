' Builds a flat print table for the normativ book by joining article rows with their normativ
' lines, one output row per matching pair. The caller fills KnjigaNormativa_DSet first, then calls
' CreateKnjigaNormativaDataTableAndView_ForPrint, which publishes the finished table and its
' default view. Articles that have no normativ line still appear once, with the sirovina columns
' set to null. Any failure is written to the error log instead of being raised.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Public Class cls_izvj_Rest_KNJIGA_NORMATIVA

    ''' <summary>
    ''' Must hold at least two tables: Tables(0) with one row per article (ar_* columns plus
    ''' syak_name, ga_name and NormativItems) and Tables(1) with normativ lines linked to articles
    ''' through no_article_id_fk.
    ''' </summary>
    Public KnjigaNormativa_DSet As DataSet
    ''' <summary>
    ''' Assigned only at the end of a successful build, so it keeps its previous value, or Nothing,
    ''' when the build fails.
    ''' </summary>
    Public KnjigaNormativa_DTableForPrint As DataTable
    Public KnjigaNormativa_ViewForPrint As DataView
    Public FilterIndex As Integer
    Public FilterName As String

    ''' <summary>
    ''' Joins Tables(0) to Tables(1) with a nested loop that scans every normativ line for every
    ''' article, so the cost grows with articles times lines.
    ''' </summary>
    Public Sub CreateKnjigaNormativaDataTableAndView_ForPrint()
        ' Rows are built in a local table, so the public fields never show a half-built result.
        Dim TMP_DTable As New DataTable

        Try
            ' Rows.Add below passes values by position, so the order of these fifteen columns must
            ' match the order of the arguments in both Add calls.
            TMP_DTable.Columns.Add("ArticleID", Type.GetType("System.Int32"))
            TMP_DTable.Columns.Add("ArticleSifra", Type.GetType("System.Int32"))
            TMP_DTable.Columns.Add("ArticleName", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("ArticleJMJ", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("ArticleKategorija", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("ArticleGrupa", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("ArticleCijena", Type.GetType("System.Double"))
            TMP_DTable.Columns.Add("ArticleNormativNr", Type.GetType("System.Int32"))
            TMP_DTable.Columns.Add("ArticleVrijemeKreiranja", Type.GetType("System.DateTime"))
            TMP_DTable.Columns.Add("SirovinaID", Type.GetType("System.Int32"))
            TMP_DTable.Columns.Add("SirovinaName", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("SirovinaJMJ", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("SirovinaKategorija", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("SirovinaGrupa", Type.GetType("System.String"))
            TMP_DTable.Columns.Add("SirovinaKolicina", Type.GetType("System.Double"))

            Dim i As Integer
            Dim j As Integer
            Dim RowsCount_Articles As Integer = KnjigaNormativa_DSet.Tables(0).Rows.Count
            Dim RowsCount_Normativ As Integer = KnjigaNormativa_DSet.Tables(1).Rows.Count
            Dim TMP_Article_ID As Integer
            Dim Normativ_Found As Boolean = False

            ' Example: an article with three normativ lines gives three output rows with the same
            ' article data; an article with none gives one row.
            For i = 0 To RowsCount_Articles - 1

                TMP_Article_ID = KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_id_pk")
                Normativ_Found = False

                For j = 0 To RowsCount_Normativ - 1
                    ' Matches the article key ar_id_pk against the line's no_article_id_fk.
                    If TMP_Article_ID = KnjigaNormativa_DSet.Tables(1).Rows(j)("no_article_id_fk") Then
                        TMP_DTable.Rows.Add( _
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_id_pk"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_sifra"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_naziv"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_jmj"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("syak_name"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ga_name"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_cijena"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("NormativItems"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_time_inserted"),
                                    KnjigaNormativa_DSet.Tables(1).Rows(j)("si_id_pk"),
                                    KnjigaNormativa_DSet.Tables(1).Rows(j)("si_ime"),
                                    KnjigaNormativa_DSet.Tables(1).Rows(j)("si_jmj"),
                                    KnjigaNormativa_DSet.Tables(1).Rows(j)("sysk_name"),
                                    KnjigaNormativa_DSet.Tables(1).Rows(j)("gs_name"),
                                    KnjigaNormativa_DSet.Tables(1).Rows(j)("no_kolicina")
                                    )
                        ' The loop does not exit on a match, so every matching line of the article
                        ' is added, not only the first.
                        Normativ_Found = True
                    End If
                Next

                'IF NORMATIV NOT FOUND, ADD IT, EVEN IF IT IS EMPTY
                If Not Normativ_Found Then
                    ' The first nine values repeat the article data and the six DBNull values fill
                    ' the sirovina columns, so the article still prints.
                    TMP_DTable.Rows.Add( _
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_id_pk"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_sifra"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_naziv"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_jmj"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("syak_name"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ga_name"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_cijena"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("NormativItems"),
                                    KnjigaNormativa_DSet.Tables(0).Rows(i)("ar_time_inserted"),
                                    DBNull.Value,
                                    DBNull.Value,
                                    DBNull.Value,
                                    DBNull.Value,
                                    DBNull.Value,
                                    DBNull.Value
                                    )
                End If

            Next

            KnjigaNormativa_DTableForPrint = TMP_DTable
            ' DefaultView is tied to the new table, so any filter or sort set on it applies to
            ' this build only.
            KnjigaNormativa_ViewForPrint = KnjigaNormativa_DTableForPrint.DefaultView

        Catch ex As Exception
            ' The code 235009 is written together with the full exception text; the exception is
            ' not raised again.
            mod_log_ErrorFileWrite("235009" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
