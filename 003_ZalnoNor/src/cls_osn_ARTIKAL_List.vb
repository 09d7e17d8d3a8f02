''' <summary>
''' Turns a three-table DataSet of articles into a sortable list by annotating the first table in
''' place. The constructor adds four columns to the article table. It then walks the second table to
''' store each article's NormativItems count and an active text, and walks the third table to store
''' each article's TouchGroupNr, matching on ar_id_pk both times. Each lookup scans the whole
''' article table. Errors are written to the error log and swallowed, not raised.
''' </summary>
Public Class cls_osn_ARTIKAL_List

    Public Query_POCETNA_SIFRA As Integer = -1
    Public Query_ZAVRSNA_SIFRA As Integer = -1
    Public Query_ID As Integer = -1
    Public Query_SIFRA As Integer = -1
    Public Query_IS_ACTIVE As Integer = -1
    Public Query_GRUPA_ID As Integer = -1

    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Public Filter_Main_Index As Integer
    Public Filter_Main_Description As String
    Public Filter_Search_Text As String

    Public Sub New()

    End Sub


    ''' <summary>
    ''' Expects at least three tables in a fixed order: the articles, then rows of ar_id_pk with
    ''' NormativItems, then rows of ar_id_pk with TouchGroupNr.
    ''' </summary>
    Public Sub New(ByVal Artikli_DSet As DataSet)

        Try

            Dim Query_Artikli As DataTable = Artikli_DSet.Tables(0)
            Dim Query_Normative As DataTable = Artikli_DSet.Tables(1)
            Dim Query_TouchScreens As DataTable = Artikli_DSet.Tables(2)

            ' No copy is made, so the columns below are added to the caller's own table. Building
            ' a second list from the same DataSet therefore fails on the duplicate column names
            ' and ends in the catch block.
            Lista_DTable = Query_Artikli

            Lista_DTable.Columns.Add("NormativItems", System.Type.GetType("System.Int32"))
            ' ar_is_active_str is filled only for articles that appear in the second table; all
            ' other articles keep a null cell.
            Lista_DTable.Columns.Add("ar_is_active_str", System.Type.GetType("System.String"))
            Lista_DTable.Columns.Add("TouchGroupNr", System.Type.GetType("System.Int32"))
            Lista_DTable.Columns.Add("ar_index_str", System.Type.GetType("System.String"))

            Dim RowCount As Integer
            Dim RowIndex As Integer

            Dim rowArticleID As Integer
            Dim rowNormativItems As Integer

            RowCount = Query_Normative.Rows.Count
            For RowIndex = 0 To RowCount - 1
                rowArticleID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Query_Normative.Rows(RowIndex)("ar_id_pk"))
                rowNormativItems = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Query_Normative.Rows(RowIndex)("NormativItems"))
                DTable_InsertNormativCount_UpdateArticleActiveString(rowArticleID, rowNormativItems)
            Next

            Dim TouchGroupCount As Integer
            TouchGroupCount = Query_TouchScreens.Rows.Count
            For RowIndex = 0 To TouchGroupCount - 1
                rowArticleID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Query_TouchScreens.Rows(RowIndex)("ar_id_pk"))
                rowNormativItems = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Query_TouchScreens.Rows(RowIndex)("TouchGroupNr"))
                DTable_InsertTouchScreenGroupNr(rowArticleID, rowNormativItems)
            Next

            ' The view orders rows by ar_naziv, and the SortBy fields start at index 0 with an
            ' empty description.
            Lista_DView = Lista_DTable.DefaultView
            Lista_DView.Sort = "ar_naziv"

            SortBy_Index = 0
            SortBy_Description = ""

        Catch ex As Exception
            ' If any step above fails, the error is logged with a numeric tag and the object is
            ' left partly built, possibly with no view.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("126098778" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Every row with a matching ar_id_pk gets the count, not just the first one. Each such row's
    ''' ar_is_active flag becomes mod_LANGUAGE.str_DA when true and str_NE otherwise.
    ''' </summary>
    Public Sub DTable_InsertNormativCount_UpdateArticleActiveString(ByVal in_articleID As Integer, ByVal in_normativ_count As Integer)

        Try

            Dim RowCount As Integer
            Dim RowIndex As Integer

            Dim rowArticleID As Integer
            Dim rowArticleIsActive As Boolean

            RowCount = Lista_DTable.Rows.Count
            For RowIndex = 0 To RowCount - 1
                rowArticleID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Lista_DTable.Rows(RowIndex)("ar_id_pk"))
                rowArticleIsActive = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(Lista_DTable.Rows(RowIndex)("ar_is_active"))
                If rowArticleID = in_articleID Then
                    Lista_DTable.Rows(RowIndex)("NormativItems") = in_normativ_count
                    If rowArticleIsActive = True Then
                        Lista_DTable.Rows(RowIndex)("ar_is_active_str") = mod_LANGUAGE.str_DA
                    Else
                        Lista_DTable.Rows(RowIndex)("ar_is_active_str") = mod_LANGUAGE.str_NE
                    End If
                End If
            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12687667" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the group number on every row whose ar_id_pk matches; an ID with no matching row
    ''' changes nothing.
    ''' </summary>
    Public Sub DTable_InsertTouchScreenGroupNr(ByVal in_articleID As Integer, ByVal in_group_count As Integer)

        Try

            Dim RowCount As Integer
            Dim RowIndex As Integer

            Dim rowArticleID As Integer
            Dim rowArticleIsActive As Boolean

            RowCount = Lista_DTable.Rows.Count
            For RowIndex = 0 To RowCount - 1
                rowArticleID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Lista_DTable.Rows(RowIndex)("ar_id_pk"))
                rowArticleIsActive = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(Lista_DTable.Rows(RowIndex)("ar_is_active"))

                If rowArticleID = in_articleID Then
                    Lista_DTable.Rows(RowIndex)("TouchGroupNr") = in_group_count
                End If

            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("12668533" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
