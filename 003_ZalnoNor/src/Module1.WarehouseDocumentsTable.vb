' Builds an empty DataTable with seven typed columns for a list of documents (row type, document
' id, number, date, description and note); callers add the rows themselves.
Imports BarcodeControl


Partial Module Module1

    Function mod_datatables_empty_Get_SVI_SKLAD_DOKUMENTI() As DataTable
        Dim ListaDokumenata As New DataTable

        ' Types are resolved by name, so rows added later must hold Int32, String or DateTime
        ' values that match each column.
        ListaDokumenata.Columns.Add("RowTypeID", Type.GetType("System.Int32"))
        ListaDokumenata.Columns.Add("RowTypeName", Type.GetType("System.String"))
        ListaDokumenata.Columns.Add("ID_Dokumenta", Type.GetType("System.Int32"))
        ListaDokumenata.Columns.Add("Broj_Dokumenta", Type.GetType("System.String"))
        ListaDokumenata.Columns.Add("Datum", Type.GetType("System.DateTime"))
        ListaDokumenata.Columns.Add("Opis", Type.GetType("System.String"))
        ListaDokumenata.Columns.Add("Napomena", Type.GetType("System.String"))

        Return ListaDokumenata
    End Function

End Module
