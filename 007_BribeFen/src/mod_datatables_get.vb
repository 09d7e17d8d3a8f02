''' <summary>
''' Builds two more empty DataTable layouts the same way as mod_datatables_empty, each call
''' returning a fresh table with typed columns and no rows. The first holds per-document rows with
''' quantities, amounts and a Saldo column. The second repeats the basic stock layout's columns and
''' adds price and value columns.
''' </summary>
Public Module mod_datatables_get

    ''' <summary>
    ''' This function carries the mod_datatables_empty_ prefix even though it lives in this module,
    ''' and since both modules are Public it is called without qualification like the others.
    ''' Dokument_ID and both document numbers are Strings, and Dokument_Datum is the only DateTime
    ''' column in any of these layouts.
    ''' </summary>
    Function mod_datatables_empty_Get_KARTICA_ARTIKLA() As DataTable
        Dim NewTable As New DataTable()
        NewTable.Columns.Add("RedBr", Type.GetType("System.Int32"))
        NewTable.Columns.Add("Dokument_ID", Type.GetType("System.String"))
        NewTable.Columns.Add("Dokument_Broj_Sys", Type.GetType("System.String"))
        NewTable.Columns.Add("Dokument_Broj", Type.GetType("System.String"))
        NewTable.Columns.Add("Dokument_Datum", Type.GetType("System.DateTime"))
        NewTable.Columns.Add("Dokument_Type_ID", Type.GetType("System.Int32"))
        NewTable.Columns.Add("Dokument_Type", Type.GetType("System.String"))

        NewTable.Columns.Add("Kolicina_Ulaz", Type.GetType("System.Double"))
        NewTable.Columns.Add("Kolicina_Izlaz", Type.GetType("System.Double"))
        NewTable.Columns.Add("Kolicina_Stanje", Type.GetType("System.Double"))
        NewTable.Columns.Add("Cijena_MPC", Type.GetType("System.Double"))


        NewTable.Columns.Add("Zaduzenje_MPC", Type.GetType("System.Double"))
        NewTable.Columns.Add("Raduzenje_MPC", Type.GetType("System.Double"))
        NewTable.Columns.Add("Saldo", Type.GetType("System.Double"))

        ' dodatne informacije
        NewTable.Columns.Add("ADD_doc_kol", Type.GetType("System.Double"))
        NewTable.Columns.Add("ADD_doc_VPC", Type.GetType("System.Double"))
        NewTable.Columns.Add("ADD_doc_PDV", Type.GetType("System.Double"))
        NewTable.Columns.Add("ADD_doc_MPC", Type.GetType("System.Double"))
        NewTable.Columns.Add("ADD_doc_POV_NAK", Type.GetType("System.Double"))


        Return NewTable
    End Function

    ''' <summary>
    ''' The first nine columns are the same as in the basic stock layout, then pros_nab_vpc pushes
    ''' kol_ulaz, kol_izlaz and kol_stanje one ordinal later. It is followed by vpc, mpc, stanje_VPC
    ''' and stanje_MPC, so code that fills rows by name works with both layouts while code using
    ''' ordinals does not.
    ''' </summary>
    Function mod_datatables_empty_Get_STANJE_SKLADISTA() As DataTable
        Dim NewTable As New DataTable()
        NewTable.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ar_sifra", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_povratna_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("ar_pdv_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        NewTable.Columns.Add("ga_name", Type.GetType("System.String"))

        NewTable.Columns.Add("pros_nab_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("kol_ulaz", Type.GetType("System.Double"))
        NewTable.Columns.Add("kol_izlaz", Type.GetType("System.Double"))
        NewTable.Columns.Add("kol_stanje", Type.GetType("System.Double"))
        NewTable.Columns.Add("vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("mpc", Type.GetType("System.Double"))


        NewTable.Columns.Add("stanje_VPC", Type.GetType("System.Double"))
        NewTable.Columns.Add("stanje_MPC", Type.GetType("System.Double"))

        Return NewTable
    End Function
End Module
