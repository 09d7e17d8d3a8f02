' Builds two T-SQL batches as strings for a caller to run. Each batch looks up a VAT group in
' GRUPE_PDV by its percentage, inserts that group when it is missing, and points ar_pdv_fk of
' articles at its key. Nothing in this module runs the SQL.
Imports System.Text

Public Module mod_SQL_SKRIPTE

    ''' <summary>
    ''' The two updates cover all articles between them: category 2 gets 13%, and any other category
    ''' or NULL gets 25%. For example, category 5 gets the 25% group.
    ''' </summary>
    Public Function mod_sql_skripte_Get_SKRIPTA_PDV_ULAZ() As String
        Dim strSkripta As New StringBuilder
        strSkripta.AppendLine("DECLARE @RetVal_ID_25 int")
        ' If no row matches, the variable stays NULL and the insert runs. If several rows match,
        ' the SELECT assignment keeps the value from the last row read.
        strSkripta.AppendLine("SELECT @RetVal_ID_25 = gpdv_id_pk FROM GRUPE_PDV where gpdv_postotak = 25")
        strSkripta.AppendLine("IF @RetVal_ID_25 IS NULL")
        strSkripta.AppendLine("BEGIN")
        strSkripta.AppendLine("insert into GRUPE_PDV ( gpdv_name, gpdv_postotak)")
        strSkripta.AppendLine("values ('PDV (25%)', 25)")
        ' @@IDENTITY is the last identity value created in the session, read straight after the
        ' insert.
        strSkripta.AppendLine("SET @RetVal_ID_25 = @@IDENTITY")
        strSkripta.AppendLine("END")
        ' Rows whose category is NULL are matched explicitly, since NOT (NULL = 2) is unknown rather than
        ' true.
        strSkripta.AppendLine("update artikli set ar_pdv_fk= @RetVal_ID_25 where [ar_kategorija_fk] IS NULL OR not [ar_kategorija_fk] = 2")
        strSkripta.AppendLine("DECLARE @RetVal_ID_13 int")
        strSkripta.AppendLine("SELECT @RetVal_ID_13 = gpdv_id_pk FROM GRUPE_PDV where gpdv_postotak = 13")
        strSkripta.AppendLine("IF @RetVal_ID_13 IS NULL")
        strSkripta.AppendLine("BEGIN")
        strSkripta.AppendLine("insert into GRUPE_PDV ( gpdv_name, gpdv_postotak)")
        strSkripta.AppendLine("values ('PDV (13%)', 13)")
        strSkripta.AppendLine("SET @RetVal_ID_13 = @@IDENTITY")
        strSkripta.AppendLine("END")
        ' Runs after the 25% update but touches only category 2 rows, which the first update left
        ' alone.
        strSkripta.AppendLine("update artikli set ar_pdv_fk= @RetVal_ID_13 where [ar_kategorija_fk] = 2")

        mod_sql_skripte_Get_SKRIPTA_PDV_ULAZ = strSkripta.ToString()
    End Function

    ''' <summary>
    ''' Finds or creates the 0% group and sets it on articles.
    ''' </summary>
    Public Function mod_sql_skripte_Get_SKRIPTA_PDV_IZLAZ() As String
        Dim strSkripta As New StringBuilder
        strSkripta.AppendLine("DECLARE @RetVal_ID_0 int")
        strSkripta.AppendLine("SELECT @RetVal_ID_0 = gpdv_id_pk FROM GRUPE_PDV where gpdv_postotak = 0")
        strSkripta.AppendLine("IF @RetVal_ID_0 IS NULL")
        strSkripta.AppendLine("BEGIN")
        strSkripta.AppendLine("insert into GRUPE_PDV ( gpdv_name, gpdv_postotak)")
        strSkripta.AppendLine("values ('PDV (0%)', 0)")
        strSkripta.AppendLine("SET @RetVal_ID_0 = @@IDENTITY")
        strSkripta.AppendLine("END")
        ' With no WHERE clause this sets the 0% group on every row of artikli, whatever its
        ' category.
        strSkripta.AppendLine("update artikli set ar_pdv_fk= @RetVal_ID_0")

        mod_sql_skripte_Get_SKRIPTA_PDV_IZLAZ = strSkripta.ToString()
    End Function

End Module
