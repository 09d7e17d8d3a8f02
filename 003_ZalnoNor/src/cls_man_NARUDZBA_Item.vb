''' <summary>
''' Holds one order as header fields plus its item rows in ArticleDTable. Recalculate_TOTALS sums
''' the rows' amount columns into the undiscounted and final totals and derives a discount
''' percentage from them, so it must be rerun after the rows change. Get_Slijedovi_DSet reads the
''' same rows through the table's default view and copies them into a DataSet of name-and-priority
''' tables.
''' </summary>
Public Class cls_man_NARUDZBA_Item
    ''' <summary>
    ''' Starts as an empty table from the same builder that Get_Slijedovi_DSet uses, so both sides
    ''' share one schema for ImportRow.
    ''' </summary>
    Public ArticleDTable As DataTable = mod_datatables_empty_Get_NARUDZBA_STAVKE()

    Public Broj_Total As Integer

    Public Broj_Dnevni As Integer

    Public Vrijeme As DateTime

    Public MjestoIzdavanja_ID As Integer

    Public MjestoIzdavanja_Name As String

    Public Konobar_ID As Integer

    Public Konobar_Name As String

    Public Konobar_Oznaka As String

    Public Stol_ID As Integer

    Public Stol_Number As Integer

    Public Stol_Name As String

    Public Kasa_ID As Integer

    Public Kasa_Name As String

    Public Total_Bez_Popusta As Double

    Public Total_Ukupno As Double

    Public Total_Popust As Double

    Public str_ACTION_TYPE As String

    Public Is_Copy As Boolean

    Public Sub Recalculate_TOTALS()
        Try
            Total_Bez_Popusta = 0
            Total_Ukupno = 0

            If Not ArticleDTable Is Nothing Then
                Dim idx_System_Item As Integer
                For idx_System_Item = 0 To ArticleDTable.Rows.Count - 1
                    Total_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleDTable.Rows(idx_System_Item)("ns_iznos_bez_popusta"))
                    Total_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleDTable.Rows(idx_System_Item)("ns_iznos"))
                Next
            End If

            Total_Bez_Popusta = mod_public_ROUND_DOUBLE(Total_Bez_Popusta, 2)
            Total_Ukupno = mod_public_ROUND_DOUBLE(Total_Ukupno, 2)

            ' An empty or missing table leaves both totals at 0, and this guard then avoids
            ' dividing by zero.
            If Not Total_Bez_Popusta = 0 Then
                ' This is the percentage removed from the undiscounted total. For example, 200
                ' before discount and 150 after gives 100 - (15000 / 200) = 25.
                Total_Popust = 100 - ((Total_Ukupno * 100) / Total_Bez_Popusta)
            Else
                Total_Popust = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Groups items into one table per consecutive run of the same name, after sorting by priority;
    ''' a later run of a name at the same priority joins that name's existing table.
    ''' Logs and returns Nothing on failure.
    ''' </summary>
    Public Function Get_Slijedovi_DSet() As DataSet
        Try
            Dim DSet As New DataSet

            Dim DView = ArticleDTable.DefaultView
            ' Setting Sort on DefaultView also changes the order that other readers of this
            ' table's default view see.
            DView.Sort = "ns_priority"

            ' The value -2 means no row has been read yet.
            Dim Last_Priority As Integer = -2
            Dim Last_NAME_Table As String = ""
            Dim Row_Priority As Integer
            Dim Row_NAME_Table As String
            Dim DTable_NAME_Table As DataTable = Nothing
            Dim idx_Row As Integer
            For idx_Row = 0 To DView.Count - 1
                Row_Priority = mod_convert_data_DB_To_APP_Get_INTEGER(DView(idx_Row)("ns_priority"))
                Row_NAME_Table = mod_convert_data_DB_To_APP_Get_TEXT(DView(idx_Row)("ns_naziv_long"))

                If Row_NAME_Table = "" Then
                    Row_NAME_Table = "BPOS_empty_table"
                End If

                If DTable_NAME_Table Is Nothing Then
                    DTable_NAME_Table = mod_datatables_empty_Get_NARUDZBA_STAVKE()
                    DTable_NAME_Table.TableName = Row_NAME_Table
                    ' The priority is stored as the table's Namespace, so one name at different
                    ' priorities can get separate tables.
                    DTable_NAME_Table.Namespace = Row_Priority
                    DSet.Tables.Add(DTable_NAME_Table)
                ElseIf Last_NAME_Table <> Row_NAME_Table And Not Last_Priority = -2 Then
                    If DSet.Tables.Contains(Row_NAME_Table, CStr(Row_Priority)) Then
                        DTable_NAME_Table = DSet.Tables(Row_NAME_Table, CStr(Row_Priority))
                    Else
                        DTable_NAME_Table = mod_datatables_empty_Get_NARUDZBA_STAVKE()
                        DTable_NAME_Table.TableName = Row_NAME_Table
                        DTable_NAME_Table.Namespace = Row_Priority
                        DSet.Tables.Add(DTable_NAME_Table)
                    End If
                End If
                ' ImportRow copies the row, leaving ArticleDTable unchanged.
                DTable_NAME_Table.ImportRow(DView(idx_Row).Row)

                Last_Priority = Row_Priority
                Last_NAME_Table = Row_NAME_Table
            Next

            Return DSet
        Catch ex As Exception
            ' Callers must handle the Nothing result.
            mod_log_ErrorFileWrite("734767445656" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

End Class
