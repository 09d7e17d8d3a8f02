''' <summary>
''' Each function returns a new DataTable with a fixed list of typed columns and no rows, name, key
''' or constraints, ready to be filled or bound by code elsewhere. A call always builds a fresh
''' instance, so tables from separate calls never share rows or schema changes. Besides the columns
''' with the layout's own prefix, every layout includes ar_naziv, gpdv_name and gpdv_postotak, so a
''' row can hold item and tax values next to its own. Column order fixes each ordinal, so inserting
''' or moving a column shifts any access by index.
''' </summary>
Public Module mod_datatables_empty

    ''' <summary>
    ''' Type.GetType with the full System names gives Int32 for ids, Double for prices, amounts and
    ''' quantities, and String for text. A value stored later is converted to its column's type, and
    ''' one that cannot be converted raises an error. Missing values stay DBNull because AllowDBNull
    ''' keeps its default.
    ''' </summary>
    Function mod_datatables_empty_Get_PONUDA_STAVKE() As DataTable
        Dim NewTable As New DataTable()
        NewTable.Columns.Add("pns_id_pk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("pns_ponuda_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("pns_artikal_id_fk", Type.GetType("System.Int32"))
        ' Pairs such as pns_cijena_bez_popusta with pns_cijena, and pns_iznos_bez_popusta with
        ' pns_iznos, keep both values in one row alongside pns_popust.
        NewTable.Columns.Add("pns_cijena_bez_popusta", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_cijena", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_kolicina", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_iznos_bez_popusta", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_iznos", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_gpdv_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("pns_napomena", Type.GetType("System.String"))
        NewTable.Columns.Add("pns_popust", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_pov_nak", Type.GetType("System.Double"))
        NewTable.Columns.Add("pns_tot_pov_nak", Type.GetType("System.Double"))

        NewTable.Columns.Add("ar_sifra", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

        Return NewTable
    End Function

    ''' <summary>
    ''' The first nine columns match the first nine of the stock layout in mod_datatables_get. Here
    ''' kol_ulaz, kol_izlaz and kol_stanje sit at ordinals 9 to 11, but there they sit at 10 to 12
    ''' because that layout inserts pros_nab_vpc, so only access by name works for both.
    ''' </summary>
    Function mod_datatables_empty_Get_STANJE_SKLADISTA_OSNOVNO() As DataTable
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
        NewTable.Columns.Add("kol_ulaz", Type.GetType("System.Double"))
        NewTable.Columns.Add("kol_izlaz", Type.GetType("System.Double"))
        NewTable.Columns.Add("kol_stanje", Type.GetType("System.Double"))

        Return NewTable
    End Function

    ''' <summary>
    ''' At 39 columns this is the widest of the layouts in these modules. It keeps three tax ids,
    ''' ps_ar_pdv_id_fk, ps_old_pdv_id_fk and ps_calc_pdv_id_fk, and ends with three matching name
    ''' and percentage pairs: gpdv_, gpdv_old_ and gpdv_calc_.
    ''' </summary>
    Function mod_datatables_empty_Get_PRIMKA_STAVKE() As DataTable
        Dim NewTable As New DataTable()
        NewTable.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ps_pr_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ps_ar_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ps_ar_pdv_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ps_old_pdv_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ps_calc_pdv_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ps_ar_kolicina", Type.GetType("System.Double"))

        ' These names line up with the arguments of the price functions. ps_ar_cijena_vpc_osn,
        ' ps_ar_rabat and ps_ar_cijena_vpc fit the rebate pair, and ps_ar_cijena_vpc,
        ' ps_pov_naknada and ps_ar_cijena_mpc fit the tax pair, but this function only defines the
        ' columns and computes nothing.
        NewTable.Columns.Add("ps_ar_cijena_vpc_osn", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_ar_zavisni_trosak_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_ar_rabat", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_ar_cijena_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_ar_cijena_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("ps_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_old_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_old_mpc", Type.GetType("System.Double"))

        ' The ps_calc_ block stands apart from the ps_ar_ prices above it, so a row can hold both
        ' sets of VPC and MPC at once.
        NewTable.Columns.Add("ps_calc_marza_JMJ", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_calc_marza_percent", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_calc_marza_ukupno", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_calc_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_calc_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("ps_tot_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_tot_osnovica", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_tot_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_tot_ukupno", Type.GetType("System.Double"))

        NewTable.Columns.Add("ps_zaduzenje_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_zaduzenje_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("ps_zaduzenje_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("ar_sifra", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_barcode", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ga_name", Type.GetType("System.String"))

        NewTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        NewTable.Columns.Add("gpdv_calc_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_calc_postotak", Type.GetType("System.Double"))
        NewTable.Columns.Add("gpdv_old_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_old_postotak", Type.GetType("System.Double"))

        Return NewTable
    End Function

    ''' <summary>
    ''' Totals use the is_tot_ prefix next to the per-row is_ values. The first eight columns recur
    ''' with the same names and order in the INVENTURA layout, but here ga_name comes after the
    ''' gpdv_ columns and there it comes before them.
    ''' </summary>
    Function mod_datatables_empty_Get_IZDATNICA_STAVKE() As DataTable
        Dim NewTable As New DataTable()
        NewTable.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("is_ar_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))

        NewTable.Columns.Add("is_pros_nab_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_mpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_kolicina", Type.GetType("System.Double"))

        NewTable.Columns.Add("is_tot_pros_nab_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))

        NewTable.Columns.Add("ar_sifra", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))

        NewTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        NewTable.Columns.Add("ga_name", Type.GetType("System.String"))

        Return NewTable
    End Function

    ''' <summary>
    ''' This layout replaces is_kolicina with is_kol_blagajna, is_kol_zatecena and is_kol_razlika,
    ''' keeps the is_tot_ block, and adds a second block. In that block only is_zat_tot_pros_nab_vpc
    ''' carries tot_, while the other four are is_zat_pov_naknada, is_zat_osnovica, is_zat_pdv and
    ''' is_zat_ukupno.
    ''' </summary>
    Function mod_datatables_empty_Get_INVENTURA_STAVKE() As DataTable
        Dim NewTable As New DataTable()
        NewTable.Columns.Add("is_id_pk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("is_iz_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("is_ar_id_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("is_pdv_id_fk", Type.GetType("System.Int32"))

        NewTable.Columns.Add("is_pros_nab_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("is_kol_blagajna", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_kol_zatecena", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_kol_razlika", Type.GetType("System.Double"))

        NewTable.Columns.Add("is_tot_pros_nab_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_osnovica", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_tot_ukupno", Type.GetType("System.Double"))

        NewTable.Columns.Add("is_zat_tot_pros_nab_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_zat_pov_naknada", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_zat_osnovica", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_zat_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("is_zat_ukupno", Type.GetType("System.Double"))

        NewTable.Columns.Add("ar_sifra", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        NewTable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))
        NewTable.Columns.Add("ga_name", Type.GetType("System.String"))

        NewTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

        Return NewTable
    End Function

    ''' <summary>
    ''' Unlike the other layouts it has no id column of its own, and pcs_ar_id_fk is its only key
    ''' besides the two tax ids. Each row holds an old tax id with its name and percentage plus old
    ''' VPC and MPC, then the same set for the new values. These are followed by
    ''' pcs_ar_kolicina_skladiste, three zaduzenje columns and the free-text pcs_info.
    ''' </summary>
    Function mod_datatables_empty_Get_ZPC() As DataTable
        Dim NewTable As New DataTable()

        NewTable.Columns.Add("pcs_ar_id_fk", Type.GetType("System.Int32"))

        NewTable.Columns.Add("ar_naziv", Type.GetType("System.String"))

        NewTable.Columns.Add("ar_cijena_mpc_2", Type.GetType("System.Double"))
        NewTable.Columns.Add("ar_cijena_mpc_3", Type.GetType("System.Double"))


        NewTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

        NewTable.Columns.Add("pcs_ar_old_pdv_id", Type.GetType("System.Int32"))
        NewTable.Columns.Add("gpdv_old_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_old_postotak", Type.GetType("System.Double"))

        NewTable.Columns.Add("pcs_ar_old_price_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("pcs_ar_old_price_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("pcs_ar_new_pdv_id", Type.GetType("System.Int32"))
        NewTable.Columns.Add("gpdv_new_name", Type.GetType("System.String"))
        NewTable.Columns.Add("gpdv_new_postotak", Type.GetType("System.Double"))

        NewTable.Columns.Add("pcs_ar_new_price_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("pcs_ar_new_price_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("pcs_ar_kolicina_skladiste", Type.GetType("System.Double"))

        ' The zaduzenje trio has the same vpc, pdv and mpc endings as the ps_zaduzenje_ columns of
        ' the PRIMKA layout.
        NewTable.Columns.Add("pcs_ar_zaduzenje_vpc", Type.GetType("System.Double"))
        NewTable.Columns.Add("pcs_ar_zaduzenje_pdv", Type.GetType("System.Double"))
        NewTable.Columns.Add("pcs_ar_zaduzenje_mpc", Type.GetType("System.Double"))

        NewTable.Columns.Add("pcs_info", Type.GetType("System.String"))

        Return NewTable
    End Function


End Module
