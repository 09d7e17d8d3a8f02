''' <summary>
''' Builds an automatic write-off (otpis) document for raw materials that have a shrinkage
''' percentage (kalo). Get_Sirovine_With_Kalo first copies the materials with nonzero kalo out of
''' Sirovine_List. CreateAutoOtpis_NOT_USED then writes off kalo percent of each one's consumed
''' quantity, looked up by GetSirovina_Utrosak_Kolicina in UtrosSirovine_List, at its average card
''' price. It appends these lines to CurOtpis and fills in the header totals. DateStart, DateEnd,
''' Sirovine_List and UtrosSirovine_List must be set, and Get_Sirovine_With_Kalo run, before the
''' create step.
''' </summary>
Public Class cls_sklad_OTPIS_Item_Auto

    'PUBLIC DATA---------------------------------------------------------
    Public DateStart As Date
    Public DateEnd As Date
    Public GRUPE_PDV_dtable As System.Data.DataTable
    Public Sirovine_List As cls_osn_SIROVINA_List
    Public UtrosSirovine_List As cls_izvj_Mat_UTROSAK_SIROVINE
    ''' <summary>
    ''' Rebuilt from scratch by Get_Sirovine_With_Kalo, and read row by row by
    ''' CreateAutoOtpis_NOT_USED.
    ''' </summary>
    Public Sirovine_With_Kalo As System.Data.DataTable

    ''' <summary>
    ''' Created lazily on the first nonzero line. If it is already set, new lines are appended to
    ''' its existing list, and the header totals are recomputed over all of its rows.
    ''' </summary>
    Public CurOtpis As cls_sklad_OTPIS_Item

    ''' <summary>
    ''' Gives its result only through CurOtpis. If no material yields a nonzero quantity and
    ''' CurOtpis was Nothing, it stays Nothing and no header data is set.
    ''' </summary>
    Public Sub CreateAutoOtpis_NOT_USED()

        Dim iRow As Integer
        Dim iRowKalo As Integer

        'Selektirane sirovine za automatski otpis 

        Dim SirovinaBussinessYear As Date
        ' Start of the configured business year (1 January, midnight). It is passed with DateEnd
        ' so the card report covers the year up to the end of the period.
        SirovinaBussinessYear = New Date(mod_CONFIGURATION.var_Config_DBASE.CurrentBussinessYear, 1, 1, 0, 0, 0)

        ' One instance is reused for every row. Each listed field is reassigned on every pass, so
        ' no value from the previous material remains in those fields.
        Dim SirovinaObj As New ZalnoNor.cls_osn_SIROVINA_Item
        Dim oSirovinaReport As ZalnoNor.cls_sklad_REPORT_Sirovina_Info_Full
        Dim oOtpisStavka As ZalnoNor.cls_sklad_OTPIS_Stavka

        Dim dUtrosakKolicinaNaKalo As Double
        Dim dUtrosakKolicinaZaOtpis As Double

        'dodaj Kolicina finished produkt (sirovine koje imaju kalo) 
        iRowKalo = Sirovine_With_Kalo.Rows.Count
        For iRow = 0 To iRowKalo - 1

            ' dodaj u otpis

            SirovinaObj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_With_Kalo.Rows(iRow).Item("si_id_pk"))
            SirovinaObj.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_With_Kalo.Rows(iRow).Item("si_ime"))
            SirovinaObj.JMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_With_Kalo.Rows(iRow).Item("si_jmj"))
            SirovinaObj.Tip_Index = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_With_Kalo.Rows(iRow).Item("si_type"))
            SirovinaObj.Tip_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_With_Kalo.Rows(iRow).Item("si_type_string"))
            SirovinaObj.Kategorija_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_With_Kalo.Rows(iRow).Item("sysk_name"))
            SirovinaObj.Kategorija_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_With_Kalo.Rows(iRow).Item("si_kategorija_fk"))
            SirovinaObj.GrupaPDV_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_With_Kalo.Rows(iRow).Item("si_pdv_id_fk"))
            SirovinaObj.GrupaPDV_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_With_Kalo.Rows(iRow).Item("gpdv_name"))
            SirovinaObj.GrupaPDV_Postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Sirovine_With_Kalo.Rows(iRow).Item("gpdv_postotak"))
            SirovinaObj.GrupaSir_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_With_Kalo.Rows(iRow).Item("gs_name"))
            SirovinaObj.GrupaSir_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_With_Kalo.Rows(iRow).Item("si_grupa_fk"))
            SirovinaObj.MinKolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Sirovine_With_Kalo.Rows(iRow).Item("si_min_kolicina"))
            SirovinaObj.PovratnaNaknada = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Sirovine_With_Kalo.Rows(iRow).Item("si_povratna_naknada"))
            SirovinaObj.Kalo = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Sirovine_With_Kalo.Rows(iRow).Item("si_kalo"))

            ' DateEnd is passed twice and Date.MinValue last. From the returned report, only the
            ' end-of-card average price is used below.
            oSirovinaReport = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(SirovinaObj.ID, SirovinaBussinessYear, DateEnd, DateEnd, Date.MinValue)


            oOtpisStavka = New ZalnoNor.cls_sklad_OTPIS_Stavka(SirovinaObj)
            oOtpisStavka.PDV_Grupa_Name = SirovinaObj.GrupaPDV_Naziv
            oOtpisStavka.PDV_Grupa_Postotak = SirovinaObj.GrupaPDV_Postotak
            oOtpisStavka.PDV_Grupa_ID = SirovinaObj.GrupaPDV_ID
            ' Both the average and the last-price fields get the end average price, and Cijena is
            ' then taken from the average.
            oOtpisStavka.NabInfo_Cijena_Prosjecna_Po_JMJ = oSirovinaReport.v_kartica_End_CIJENA_PROSJECNA
            oOtpisStavka.NabInfo_Cijena_Zadnja = oSirovinaReport.v_kartica_End_CIJENA_PROSJECNA

            ' Returns 0 when the material has no row in the consumption table, which makes the
            ' write-off quantity 0, so the line is skipped below.
            dUtrosakKolicinaNaKalo = GetSirovina_Utrosak_Kolicina(SirovinaObj.ID)

            ' Write-off quantity is kalo percent of consumption, rounded to 4 decimals. Example:
            ' consumption 12.5 with kalo 2 gives 12.5 * 2 / 100 = 0.25.
            dUtrosakKolicinaZaOtpis = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(dUtrosakKolicinaNaKalo * SirovinaObj.Kalo / 100, 4)

            oOtpisStavka.Cijena = oOtpisStavka.NabInfo_Cijena_Prosjecna_Po_JMJ
            oOtpisStavka.Kolicina = dUtrosakKolicinaZaOtpis
            oOtpisStavka.Ukupno_POV_NAK = 0
            ' Example continued: at price 8.40 the base is 0.25 * 8.40 = 2.10. With a 13 percent
            ' VAT group, PDV is round(0.273, 2) = 0.27, and BRUTO is 2.10 + 0.27 + 0 = 2.37.
            oOtpisStavka.Ukupno_OSNOVICA = oOtpisStavka.Cijena * oOtpisStavka.Kolicina

            oOtpisStavka.Ukupno_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(oOtpisStavka.Ukupno_OSNOVICA, 2)

            oOtpisStavka.Ukupno_PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(oOtpisStavka.Ukupno_OSNOVICA * oOtpisStavka.PDV_Grupa_Postotak / 100, 2)

            ' The return-fee total is forced to 0 above, so BRUTO is just base plus VAT.
            oOtpisStavka.Ukupno_BRUTO = oOtpisStavka.Ukupno_OSNOVICA + oOtpisStavka.Ukupno_PDV + oOtpisStavka.Ukupno_POV_NAK

            ' fix bug za Kolicina 0 
            If dUtrosakKolicinaZaOtpis <> 0 Then

                'dodaj u list samo ako je kolicina <> 0
                If CurOtpis Is Nothing Then
                    ' The otpis object is created only when the first nonzero line is found.
                    CurOtpis = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_INIT()
                End If


                ' AddNew on the view starts a pending row, and EndEdit below commits it into the
                ' underlying table. Without EndEdit the row would not be part of the list that the
                ' totals loop reads.
                Dim newRowView As System.Data.DataRowView = CurOtpis.SirovineList_DView.AddNew
                ' Both key columns get -1; no database id is assigned to the line here.
                newRowView.Item("os_id_pk") = -1
                newRowView.Item("os_ot_id_fk") = -1

                ' Every value goes through an APP_To_DB converter before being stored in the row,
                ' mirroring the DB_To_APP reads used elsewhere.
                newRowView.Item("os_si_id_fk") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.SirovinaObj.ID)
                newRowView.Item("si_ime") = mod_CONVERT_DATA_APP_To_DB_Get_TEXT(oOtpisStavka.SirovinaObj.Naziv)
                newRowView.Item("si_jmj") = mod_CONVERT_DATA_APP_To_DB_Get_TEXT(oOtpisStavka.SirovinaObj.JMJ)
                newRowView.Item("si_grupa_fk") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.SirovinaObj.GrupaSir_ID)
                newRowView.Item("si_kategorija_fk") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.SirovinaObj.Kategorija_ID)
                newRowView.Item("si_povratna_naknada") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.SirovinaObj.PovratnaNaknada)
                newRowView.Item("sysk_name") = mod_CONVERT_DATA_APP_To_DB_Get_TEXT(oOtpisStavka.SirovinaObj.Kategorija_Naziv)
                newRowView.Item("gs_name") = mod_CONVERT_DATA_APP_To_DB_Get_TEXT(oOtpisStavka.SirovinaObj.GrupaSir_Naziv)


                newRowView.Item("os_pdv_id_fk") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.PDV_Grupa_ID)
                newRowView.Item("gpdv_name") = mod_CONVERT_DATA_APP_To_DB_Get_TEXT(oOtpisStavka.PDV_Grupa_Name)
                newRowView.Item("gpdv_postotak") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.PDV_Grupa_Postotak)

                newRowView.Item("os_si_cijena") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.Cijena)
                newRowView.Item("os_si_kolicina") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.Kolicina)

                newRowView.Item("os_tot_osnovica") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.Ukupno_OSNOVICA)
                newRowView.Item("os_tot_pdv") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.Ukupno_PDV)
                newRowView.Item("os_tot_ukupno") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.Ukupno_BRUTO)
                newRowView.Item("os_tot_pov_nak") = mod_CONVERT_DATA_APP_To_DB_Get_INTEGER(oOtpisStavka.Ukupno_POV_NAK)

                newRowView.EndEdit()


            End If


        Next

        'CALC TOTAL
        'Dodjela header podataka--------------
        If CurOtpis IsNot Nothing Then

            ' The counter is reused for the view's row count, which includes any lines CurOtpis
            ' held before this run, not just the ones added above.
            iRowKalo = CurOtpis.SirovineList_DView.Count

            ' Totals are reset so that repeated runs recompute them instead of adding on top of
            ' old sums.
            CurOtpis.Count_POV_NAK = 0
            CurOtpis.Count_OSNOVICA = 0
            CurOtpis.Count_PDV = 0
            CurOtpis.Count_TOTAL = 0

            For iRow = 0 To iRowKalo - 1

                CurOtpis.Count_POV_NAK = CurOtpis.Count_POV_NAK + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurOtpis.SirovineList_DView.Item(iRow).Item("os_tot_pov_nak"))
                CurOtpis.Count_OSNOVICA = CurOtpis.Count_OSNOVICA + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurOtpis.SirovineList_DView.Item(iRow).Item("os_tot_osnovica"))

                ' The running base sum is rounded to 2 decimals after each row, while PDV and
                ' TOTAL are summed without rounding.
                CurOtpis.Count_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(CurOtpis.Count_OSNOVICA, 2)
                CurOtpis.Count_PDV = CurOtpis.Count_PDV + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurOtpis.SirovineList_DView.Item(iRow).Item("os_tot_pdv"))
                CurOtpis.Count_TOTAL = CurOtpis.Count_TOTAL + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CurOtpis.SirovineList_DView.Item(iRow).Item("os_tot_ukupno"))


            Next


            ' The document time is DateEnd's date at midnight, dropping any time of day that
            ' DateEnd carries.
            CurOtpis.Time = New Date(DateEnd.Year, DateEnd.Month, DateEnd.Day, 0, 0, 0)


            ' The description is the period in dd.MM.yyyy - dd.MM.yyyy form.
            CurOtpis.Opis = DateStart.ToString("dd.MM.yyyy") & " - " & DateEnd.ToString("dd.MM.yyyy")
            CurOtpis.Napomena = frm_Otpis_AutoOtpis_Napomena

            ' The document is marked as not yet booked, stamped with the current time, and flagged
            ' as an allowed write-off.
            CurOtpis.Proknjizeno = False
            CurOtpis.CreationTime = Now

            CurOtpis.DozvoljeniOtpis = True

        End If


    End Sub

    ''' <summary>
    ''' Filters Sirovine_List down to materials whose kalo, rounded to 2 decimals, is nonzero, and
    ''' copies their columns into Sirovine_With_Kalo for CreateAutoOtpis_NOT_USED. Sirovine_List
    ''' must be loaded first.
    ''' </summary>
    Public Sub Get_Sirovine_With_Kalo()

        Dim iRow As Integer

        Dim dSirovina_KALO As Double

        Dim newRow As DataRow
        Dim iRowCount As Integer
        Dim dKalo As Double

        ' A fresh table on each call, so repeated calls replace the earlier result rather than add
        ' to it.
        Sirovine_With_Kalo = GetEmpty_Sirovine_With_Kalo_DTable()
        iRowCount = Sirovine_List.Lista_DTable.Rows.Count

        For iRow = 0 To iRowCount - 1


            dKalo = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Sirovine_List.Lista_DTable.Rows(iRow).Item("si_kalo"))

            ' Rounding happens before the zero test, so a kalo of 0.004 rounds to 0.00 and the
            ' material is skipped. A kalo of 0.005 or more may pass.
            dKalo = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(dKalo, 2)

            If dKalo <> 0 Then 'Samo ako podatak nije 0

                newRow = Sirovine_With_Kalo.NewRow()

                ' Values are copied raw from the source row, so the copied si_kalo is the
                ' unrounded value. The target table's column types (si_kalo is a String column)
                ' govern how each value is stored.
                newRow.Item("si_id_pk") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_id_pk")
                newRow.Item("si_ime") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_ime")
                newRow.Item("si_jmj") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_jmj")
                newRow.Item("si_type") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_type")
                newRow.Item("si_pdv_id_fk") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_pdv_id_fk")
                newRow.Item("gpdv_name") = Sirovine_List.Lista_DTable.Rows(iRow).Item("gpdv_name")
                newRow.Item("gpdv_postotak") = Sirovine_List.Lista_DTable.Rows(iRow).Item("gpdv_postotak")
                newRow.Item("si_type_string") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_type_string")
                newRow.Item("si_grupa_fk") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_grupa_fk")
                newRow.Item("si_kategorija_fk") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_kategorija_fk")
                newRow.Item("si_min_kolicina") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_min_kolicina")
                newRow.Item("si_povratna_naknada") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_povratna_naknada")
                newRow.Item("si_kalo") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_kalo")
                newRow.Item("sysk_name") = Sirovine_List.Lista_DTable.Rows(iRow).Item("sysk_name")
                newRow.Item("gs_name") = Sirovine_List.Lista_DTable.Rows(iRow).Item("gs_name")
                newRow.Item("si_time_inserted") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_time_inserted")
                newRow.Item("si_min_kolicina") = Sirovine_List.Lista_DTable.Rows(iRow).Item("si_min_kolicina")

                Sirovine_With_Kalo.Rows.Add(newRow)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Linear scan of ResultDTable rather than ResultDView, so the report view's filter does not
    ''' hide any material here. It returns the KOLICINA of the first row whose si_id_pk matches, or
    ''' 0 if none does.
    ''' </summary>
    Public Function GetSirovina_Utrosak_Kolicina(ByVal SirID As Integer) As Double
        Dim iRows As Integer
        Dim iRow As Integer
        Dim iCurSir_ID As Integer = 0

        Dim dUtrosak As Double = 0

        iRows = UtrosSirovine_List.ResultDTable.Rows.Count

        For iRow = 0 To iRows - 1

            iCurSir_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(UtrosSirovine_List.ResultDTable.Rows(iRow).Item("si_id_pk"))

            ' On a duplicate id, only the first matching row's quantity is used.
            If iCurSir_ID = SirID Then
                dUtrosak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(UtrosSirovine_List.ResultDTable.Rows(iRow).Item("KOLICINA"))
                Exit For
            End If

        Next

        Return dUtrosak

    End Function


    ''' <summary>
    ''' Builds an empty table whose 19 columns carry exactly the names that CreateAutoOtpis_NOT_USED
    ''' writes into each write-off line: keys, material data, VAT group, price, quantity and totals.
    ''' </summary>
    Public Function GetEmpty_SirovineForOtpis_DTable() As System.Data.DataTable


        Dim myDataTable As System.Data.DataTable
        Dim myDataColumn As System.Data.DataColumn

        myDataTable = New System.Data.DataTable()

        myDataColumn = New System.Data.DataColumn("os_id_pk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("os_ot_id_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        'PODACI---------------------------
        myDataColumn = New System.Data.DataColumn("os_si_id_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_ime", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_jmj", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_grupa_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        ' The return fee is typed String here, while price, quantity and all totals are Double.
        myDataColumn = New System.Data.DataColumn("si_povratna_naknada", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_kategorija_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("sysk_name", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("gs_name", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)
        'PDV---------------------------

        myDataColumn = New System.Data.DataColumn("os_pdv_id_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("gpdv_name", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("gpdv_postotak", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)
        'TOTAL BROJKE---------------------------

        myDataColumn = New System.Data.DataColumn("os_si_cijena", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("os_si_kolicina", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("os_tot_osnovica", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("os_tot_pdv", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("os_tot_ukupno", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("os_tot_pov_nak", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        Return myDataTable

    End Function

    ''' <summary>
    ''' Builds the empty layout for Sirovine_With_Kalo. Its columns cover every field
    ''' Get_Sirovine_With_Kalo copies and CreateAutoOtpis_NOT_USED reads back through the convert
    ''' functions.
    ''' </summary>
    Public Function GetEmpty_Sirovine_With_Kalo_DTable() As System.Data.DataTable

        Dim myDataTable As System.Data.DataTable
        Dim myDataColumn As System.Data.DataColumn

        myDataTable = New System.Data.DataTable()

        myDataColumn = New System.Data.DataColumn("si_id_pk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_ime", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_jmj", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_type", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_type_string", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_grupa_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_pdv_id_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("gpdv_name", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("gpdv_postotak", Type.GetType("System.Double"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_kategorija_fk", Type.GetType("System.Int32"))
        myDataTable.Columns.Add(myDataColumn)

        ' Minimum quantity, return fee and kalo are String columns, so the create step reads them
        ' back through the DOUBLE converter rather than as numbers.
        myDataColumn = New System.Data.DataColumn("si_min_kolicina", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_povratna_naknada", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("si_kalo", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("sysk_name", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        myDataColumn = New System.Data.DataColumn("gs_name", Type.GetType("System.String"))
        myDataTable.Columns.Add(myDataColumn)

        ' The insertion time is copied along but is not read by the create step.
        myDataColumn = New System.Data.DataColumn("si_time_inserted", Type.GetType("System.DateTime"))
        myDataTable.Columns.Add(myDataColumn)

        Return myDataTable

    End Function

End Class
