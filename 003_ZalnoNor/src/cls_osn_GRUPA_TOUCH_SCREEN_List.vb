''' <summary>
''' Builds one DataSet of article tables for touch-screen display. The constructor keeps the input
''' tables and, when a top list is given, adds an extra top table first. It then adds one empty
''' table for each active group and copies each article from the sorted article view into the table
''' whose name matches its gt_name. Last, it fills the top table by looking up each top entry's id
''' in the full article table. Each step logs its own error code and swallows the exception, so a
''' failure can leave a partly filled set.
''' </summary>
Public Class cls_osn_GRUPA_TOUCH_SCREEN_List
    Public GrupeArtikala_DTable As DataTable
    Public GrupeArtikala_DView As DataView
    Public FullArtikli_DTable As DataTable
    Public TopArtikli_DTable As DataTable
    Public ListaArtikala_DTable As DataTable
    Public ListaArtikala_DView As DataView
    ''' <summary>
    ''' Result of the constructor: the top table comes first when a top list was given, followed by
    ''' one table per active group in group-table order.
    ''' </summary>
    Public FullList_DSet As New DataSet


    Public Sub New(Grupe_DTable As DataTable, Artikli_DTable As DataTable, in_Full_Artikli_DTable As DataTable, in_Top_Artikli_DTable As DataTable)
        Try
            GrupeArtikala_DTable = Grupe_DTable
            GrupeArtikala_DView = GrupeArtikala_DTable.DefaultView

            ListaArtikala_DTable = Artikli_DTable
            ListaArtikala_DView = ListaArtikala_DTable.DefaultView
            ' Rows are appended while this view is walked, so sorting here before the copy loop
            ' puts each group table's rows in gt_ar_order order.
            ListaArtikala_DView.Sort = "gt_ar_order"

            ' Full artikli - zbog drugog nacina  pozivanja preko DB 
            FullArtikli_DTable = in_Full_Artikli_DTable

            TopArtikli_DTable = in_Top_Artikli_DTable

            ' Dodavanje grupe artikala + pripadajucih artikala
            Dim j As Integer
            Dim i As Integer

            Dim strTableName As String = ""
            Dim iColorIndex As Integer = -1
            Dim iGroupID As Integer = 0
            Dim brGrupa As Integer = Grupe_DTable.Rows.Count
            ' The count is taken on the view, so any RowFilter already set on the default view
            ' also limits which articles get copied.
            Dim brArtikala As Integer = ListaArtikala_DView.Count
            Dim LocalTable As DataTable

            ' Dodavanje prve grupe (TOP artikli)
            ' The top-sellers table is added before the group tables, which makes it the first
            ' table in the set, even when there are no groups.
            If TopArtikli_DTable IsNot Nothing Then
                strTableName = strMAIN_TOP_ARTIKLI
                LocalTable = GetEmptyDataTable(strTableName, -1, -1)
                ' Kolicina becomes the fifteenth column, after gt_ar_order. The top-list insert
                ' passes fifteen positional values in exactly this order, so the two must stay
                ' aligned.
                LocalTable.Columns.Add("Kolicina", Type.GetType("System.Double"))
                FullList_DSet.Tables.Add(LocalTable)
            End If

            For j = 0 To brGrupa - 1
                ' Inactive groups get no table, so their articles find no matching table name
                ' later and are skipped.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(Grupe_DTable.Rows(j)("gt_active")) Then
                    iGroupID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Grupe_DTable.Rows(j)("gt_id_pk"))
                    strTableName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Grupe_DTable.Rows(j)("gt_name"))
                    iColorIndex = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Grupe_DTable.Rows(j)("gt_color_index"))
                    ' Table Name = "gt_name"
                    FullList_DSet.Tables.Add(GetEmptyDataTable(strTableName, iGroupID, iColorIndex))
                End If
            Next

            ' POPUNJAVANJE grupa artikla - PO KATEGORIJAMA!
            For i = 0 To brArtikala - 1
                ' one line for each ArticleRow List Of current ARTIKLI_VIEW
                InsertArticleIntoDataSet(ListaArtikala_DView(i))
            Next

            ' Dodavanje TOP artikla u kateg
            If TopArtikli_DTable IsNot Nothing Then
                Dim iiz As Integer
                Dim wer As Integer

                wer = TopArtikli_DTable.Rows.Count
                Dim iArtikal_ID As Integer
                Dim iPopust As Double
                Dim rowTopArtikal As DataRow

                For iiz = 0 To wer - 1
                    iArtikal_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(TopArtikli_DTable.Rows(iiz)("ar_id_pk"))
                    iPopust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(TopArtikli_DTable.Rows(iiz)("Kolicina"))

                    ' The article data is looked up in the full article table rather than in the
                    ' grouped list. A top entry whose id is not found there is left out.
                    rowTopArtikal = GetArticleRowView_ByID(iArtikal_ID)

                    If rowTopArtikal IsNot Nothing Then
                        InsertArticleIntoDataSet_TopList(rowTopArtikal, iPopust)
                    End If

                Next ' iiz
            End If ' top artikli check is null


        Catch ex As Exception
            ' Any exception stops the rest of the construction. The set keeps whatever tables and
            ' rows were added before it.
            mod_log_ErrorFileWrite("120220" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a table named after a group and stores TableID and ColorIndex as text in Namespace
    ''' and DisplayExpression. For example, group id 7 with colour 3 gives Namespace "7" and
    ''' DisplayExpression "3". The top table passes -1 for both.
    ''' </summary>
    Private Function GetEmptyDataTable(in_DTableName As String, TableID As Integer, ColorIndex As Integer) As DataTable
        Dim NewDataTable As New DataTable

        Try

            With NewDataTable
                .TableName = in_DTableName
                .Namespace = TableID
                .DisplayExpression = ColorIndex


                ' Both insert methods add rows by position, so the column order here must match
                ' the order of values they pass.
                .Columns.Add("gt_id_pk", Type.GetType("System.Int32"))
                .Columns.Add("gt_name", Type.GetType("System.String"))
                .Columns.Add("gt_active", Type.GetType("System.Boolean"))

                .Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
                .Columns.Add("ar_sifra", Type.GetType("System.Int32"))
                .Columns.Add("ar_naziv", Type.GetType("System.String"))
                .Columns.Add("ar_jmj", Type.GetType("System.String"))


                .Columns.Add("ar_kategorija_fk", Type.GetType("System.String"))
                .Columns.Add("syak_name", Type.GetType("System.String"))
                .Columns.Add("ar_cijena", Type.GetType("System.Double"))

                .Columns.Add("ar_color_index", Type.GetType("System.Int32"))
                .Columns.Add("ar_size_index", Type.GetType("System.Int32"))
                .Columns.Add("ar_index", Type.GetType("System.Int32"))

                .Columns.Add("gt_ar_order", Type.GetType("System.Int32"))

            End With

            Return NewDataTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("120221" & vbCrLf & ex.ToString)
            ' On error the table is returned with whatever columns were added before the failure.
            Return NewDataTable
        End Try

    End Function

    ''' <summary>
    ''' Copies one article into the first table whose TableName equals the article's gt_name. Exit
    ''' For guarantees at most one copy, and an article whose group has no table is silently
    ''' dropped.
    ''' </summary>
    Private Sub InsertArticleIntoDataSet(in_ArticleRowView As DataRowView)
        Try
            Dim i As Integer
            Dim iTotalTableCount As Integer = FullList_DSet.Tables.Count
            Dim CurrentTableName As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(in_ArticleRowView("gt_name"))
            For i = 0 To iTotalTableCount - 1
                If FullList_DSet.Tables.Item(i).TableName = CurrentTableName Then

                    ' The fourteen values fill the fourteen group-table columns in declaration
                    ' order.
                    FullList_DSet.Tables.Item(i).Rows.Add(in_ArticleRowView("gt_id_pk"), in_ArticleRowView("gt_name"), in_ArticleRowView("gt_active"), _
                                                           in_ArticleRowView("ar_id_pk"), in_ArticleRowView("ar_sifra"), in_ArticleRowView("ar_naziv"), in_ArticleRowView("ar_jmj"), _
                                                           in_ArticleRowView("ar_kategorija_fk"), in_ArticleRowView("syak_name"), in_ArticleRowView("ar_cijena"), in_ArticleRowView("ar_color_index"), in_ArticleRowView("ar_size_index"), in_ArticleRowView("ar_index"), in_ArticleRowView("gt_ar_order"))
                    Exit For

                End If
            Next

        Catch ex As Exception
            mod_log_ErrorFileWrite("120222" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Linear scan of the full article table that returns the first row with a matching ar_id_pk.
    ''' It returns Nothing when there is no match or on error, so each top entry costs one pass over
    ''' the full table.
    ''' </summary>
    Private Function GetArticleRowView_ByID(inID As Integer) As DataRow
        Try
            Dim rowResult As DataRow = Nothing
            Dim ivv As Integer
            Dim twx As Integer
            Dim icurr_id As Integer

            twx = FullArtikli_DTable.Rows.Count

            For ivv = 0 To (twx - 1)
                icurr_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(FullArtikli_DTable.Rows(ivv)("ar_id_pk"))

                If icurr_id = inID Then
                    rowResult = FullArtikli_DTable.Rows(ivv)
                    Exit For
                End If
            Next

            Return rowResult

        Catch ex As Exception
            mod_log_ErrorFileWrite("456222" & vbCrLf & ex.ToString)
            Return Nothing
        End Try
    End Function


    Private Sub InsertArticleIntoDataSet_TopList(in_ArticleRow As DataRow, ProdanaKolicina As Double)
        Try
            ' The group columns are fixed to -1, the top table's name and True. ar_index and
            ' gt_ar_order are left empty, and the sold quantity goes into Kolicina. This is called
            ' only when the top list exists, which is also the only case in which the top table
            ' was created, so the lookup by name finds it.
            FullList_DSet.Tables.Item(strMAIN_TOP_ARTIKLI).Rows.Add(-1, strMAIN_TOP_ARTIKLI, True, in_ArticleRow("ar_id_pk"), in_ArticleRow("ar_sifra"), in_ArticleRow("ar_naziv"), in_ArticleRow("ar_jmj"), _
                                                           in_ArticleRow("ar_kategorija_fk"), in_ArticleRow("syak_name"), in_ArticleRow("ar_cijena"), in_ArticleRow("ar_color_index"), in_ArticleRow("ar_size_index"), Nothing, Nothing, ProdanaKolicina)

        Catch ex As Exception
            mod_log_ErrorFileWrite("457222" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
