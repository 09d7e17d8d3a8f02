''' <summary>
''' Holds the predefined order messages in a serializable DataTable with an integer Nar_Index column
''' and a string Nar_Poruka column; if setup fails, the error is only logged.
''' </summary>
<Serializable()> _
Public Class cls_settings_dod_narudzba_predefinirane_poruke

    Public Var_DataTable As DataTable

    Public Sub New()

        Try

            Var_DataTable = New DataTable

            Var_DataTable.Columns.Add("Nar_Index", Type.GetType("System.Int32"))
            Var_DataTable.Columns.Add("Nar_Poruka", Type.GetType("System.String"))

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7463564536" & vbNewLine & ex.ToString)

        End Try

    End Sub

End Class
