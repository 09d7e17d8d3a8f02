''' <summary>
''' Runs a full database update: it builds an ordered list of SQL batches from embedded script
''' resources and hands it to a progress form that executes it with the given database settings. The
''' queue order is the update script, then the scripts that drop all stored procedures and all data
''' types, the update script again, then data type creation and finally stored procedure creation.
''' Scripts are split into batches at each line break followed by GO. The result is an empty string
''' on success and error text otherwise.
''' </summary>
Module mod_database_update

    Public Function mod_database_UPDATE_BAZE_PODATAKA(ByVal In_DBsettings As cls_settings_dbase) As String
        Try
            Dim SQLico As New List(Of String)
            Dim mBROJ_GO, fi As Integer
            Dim utf_8 As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)
            Dim Delete_SP As String = My.Resources.SQLQuery_DROP_ALL_PROCEDURES
            Dim Delete_DT As String = My.Resources.SQLQuery_DROP_ALL_DATA_TYPES
            Dim Updating As String = My.Resources.SQLQuery_UPDATE_TO_CURRENT
            Dim Create_DT As String = My.Resources.SQLQuery_CREATE_DATA_TYPES
            Dim Create_SP As String = My.Resources.SQLQuery_CREATE_STORED_PROCEDURES
            ' Each CRLF followed by GO becomes a '#' separator, so a '#' already inside the script
            ' text would also split a batch. The split drops empty pieces, and the check below
            ' drops whitespace-only ones.
            Dim SQLQuery_CLEAN As String = Updating.Replace(vbCrLf + "GO", "#")
            Dim SQLQuery_CLEAN_SPLIT() As String = SQLQuery_CLEAN.Split("#".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            mBROJ_GO = SQLQuery_CLEAN_SPLIT.Length
            For fi = 0 To mBROJ_GO - 1
                SQLQuery_CLEAN_SPLIT(fi) = SQLQuery_CLEAN_SPLIT(fi).Trim
                If SQLQuery_CLEAN_SPLIT(fi).Trim = "" Then Continue For
                SQLico.Add(SQLQuery_CLEAN_SPLIT(fi))
            Next
            '##################   NOVO>PROSIRENJE   ######################
            'DELETE ALL STORED PROCEDURES
            SQLQuery_CLEAN = Delete_SP.Replace(vbCrLf + "GO", vbCrLf)
            ' The drop scripts are not split: their GO lines become plain line breaks, so each one
            ' is sent as a single batch.
            SQLico.Add(SQLQuery_CLEAN)
            'DELETE ALL DATA TYPES
            SQLQuery_CLEAN = Delete_DT.Replace(vbCrLf + "GO", vbCrLf)
            SQLico.Add(SQLQuery_CLEAN)
            'UPDATE TO CURRENT
            SQLQuery_CLEAN = Updating.Replace(vbCrLf + "GO", "#")
            ' The update script is queued a second time here, after the drops, in addition to its
            ' first pass at the head of the list.
            SQLQuery_CLEAN_SPLIT = SQLQuery_CLEAN.Split("#".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            mBROJ_GO = SQLQuery_CLEAN_SPLIT.Length
            For fi = 0 To mBROJ_GO - 1
                SQLQuery_CLEAN_SPLIT(fi) = SQLQuery_CLEAN_SPLIT(fi).Trim
                If SQLQuery_CLEAN_SPLIT(fi).Trim = "" Then Continue For
                SQLico.Add(SQLQuery_CLEAN_SPLIT(fi))
            Next
            'CREATE DATA TYPES
            SQLQuery_CLEAN = Create_DT.Replace(vbCrLf + "GO", "#")
            SQLQuery_CLEAN_SPLIT = SQLQuery_CLEAN.Split("#".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            mBROJ_GO = SQLQuery_CLEAN_SPLIT.Length
            For fi = 0 To mBROJ_GO - 1
                SQLQuery_CLEAN_SPLIT(fi) = SQLQuery_CLEAN_SPLIT(fi).Trim
                If SQLQuery_CLEAN_SPLIT(fi).Trim = "" Then Continue For
                SQLico.Add(SQLQuery_CLEAN_SPLIT(fi))
            Next
            'CREATE STORED PROCEDURES
            SQLQuery_CLEAN = Create_SP.Replace(vbCrLf + "GO", "#")
            SQLQuery_CLEAN_SPLIT = SQLQuery_CLEAN.Split("#".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            mBROJ_GO = SQLQuery_CLEAN_SPLIT.Length
            For fi = 0 To mBROJ_GO - 1
                SQLQuery_CLEAN_SPLIT(fi) = SQLQuery_CLEAN_SPLIT(fi).Trim
                If SQLQuery_CLEAN_SPLIT(fi).Trim = "" Then Continue For
                SQLico.Add(SQLQuery_CLEAN_SPLIT(fi))
            Next
            ' The form gets the whole ordered list. Success is read only from its DialogResult;
            ' any other result returns the form's full error description.
            Using frm As New frm_Akcije_AZURIRANJE_BAZE_PROGRESS(In_DBsettings, SQLico, "AKCIJA AŽURIRANJA BAZE PODATAKA U TIJEKU. PRIČEKAJTE...")
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    Return ""
                Else
                    Return frm.Error_Description_Full
                End If
            End Using
        Catch ex As Exception
            ' An exception while building the list or showing the form is returned as its message
            ' text.
            Return ex.Message
        End Try
    End Function

End Module
