Option Explicit On

Module mod_sql_scripts

#Region "MS SQL"
    ''' <summary>
    ''' Drops all five triggers if they exist, so the create scripts can run again without failing
    ''' on an existing name. Run this before the create scripts.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_DELETE()
        Dim tmp_sql As String

        tmp_sql =
            "IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_owner_bckp' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_owner_bckp]; END" & vbNewLine & _
            " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_certificates_s' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_certificates_s]; END" & vbNewLine & _
            " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_certificates_z' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_certificates_z]; END" & vbNewLine & _
            " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_assembly_files_s' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_assembly_files_s]; END" & vbNewLine & _
            " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_assembly_files_z' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_assembly_files_z]; END" & vbNewLine

        Return tmp_sql
    End Function
    ''' <summary>
    ''' Each create script is returned separately because CREATE TRIGGER must be the only statement
    ''' in its batch.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_1()
        Dim tmp_sql As String

        ' In an insert trigger, deleted is always empty, so every inserted rs_id_pk is copied.
        ' _sys_sql_assebmly must already exist with one compatible column, because no column list
        ' is given.
        tmp_sql =
             "Create trigger sys_owner_bckp " & vbNewLine &
                "ON RACUNI_STAVKE " & vbNewLine &
                "after insert " & vbNewLine &
                "as " & vbNewLine &
                "Begin " & vbNewLine &
                "IF NOT EXISTS (SELECT *  " & vbNewLine &
                "FROM   deleted) " & vbNewLine &
                "BEGIN  " & vbNewLine &
                "INSERT INTO _sys_sql_assebmly " & vbNewLine &
                "SELECT rs_id_pk  " & vbNewLine &
                "FROM   inserted " & vbNewLine &
                "END  " & vbNewLine &
                "End " & vbNewLine

        Return tmp_sql
    End Function
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_2()
        Dim tmp_sql As String

        ' The DELETE statement never runs, and ROLLBACK also undoes the caller's surrounding
        ' transaction.
        tmp_sql =
            "Create Trigger sys_certificates_s " & vbNewLine &
                "ON RACUNI_STAVKE " & vbNewLine &
                "INSTEAD OF DELETE " & vbNewLine &
                "AS " & vbNewLine &
                "BEGIN " & vbNewLine &
                "ROLLBACK; " & vbNewLine &
                "END " & vbNewLine

        Return tmp_sql
    End Function
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_3()
        Dim tmp_sql As String

        tmp_sql =
            "Create Trigger sys_certificates_z " & vbNewLine &
                "ON RACUNI_ZAGLAVLJE " & vbNewLine &
                vbNewLine &
                "INSTEAD OF DELETE " & vbNewLine &
                "AS " & vbNewLine &
                "BEGIN " & vbNewLine &
                "ROLLBACK; " & vbNewLine &
                "END " & vbNewLine
        Return tmp_sql
    End Function
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_4()
        Dim tmp_sql As String

        ' This blocks every update of RACUNI_STAVKE, whatever columns are changed.
        tmp_sql =
             "Create Trigger sys_assembly_files_s " & vbNewLine &
                "ON RACUNI_STAVKE " & vbNewLine &
                "INSTEAD OF UPDATE " & vbNewLine &
                "AS " & vbNewLine &
                "BEGIN " & vbNewLine &
                "ROLLBACK; " & vbNewLine &
                "END "

        Return tmp_sql
    End Function
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_5()
        Dim tmp_sql As String

        ' UPDATE(col) is true whenever the column appears in the SET clause, even if its value is
        ' unchanged. Columns not listed here can still be updated.
        tmp_sql =
            "CREATE TRIGGER sys_assembly_files_z " & vbNewLine &
            "ON RACUNI_ZAGLAVLJE " & vbNewLine &
            "AFTER UPDATE " & vbNewLine &
            "AS " & vbNewLine &
            "IF ( UPDATE(rz_pdv) OR UPDATE(rz_pnp) OR UPDATE(rz_iznos_bez_popusta) OR UPDATE(rz_iznos) OR UPDATE(rz_pl_1_iznos) OR UPDATE(rz_pl_2_iznos) OR UPDATE(rz_pl_3_iznos)) " & vbNewLine &
            "BEGIN " & vbNewLine &
            "ROLLBACK " & vbNewLine &
            "RAISERROR('Sql', 16, 1); " & vbNewLine &
            "END; "

        Return tmp_sql
    End Function

#End Region

End Module
