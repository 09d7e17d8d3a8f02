''' <summary>
''' Works out how much of each raw material a set of ordered articles needs and checks it against
''' warehouse stock. The constructor keeps the input rows, builds the output table's columns, then
''' calls FillSirovine_DataTable. That method expands each article through its normative list, and
''' InsertOrUpdate_SIROVINA_From_Normativ merges the quantities into one row per raw material. A
''' second pass reads each material's stock, writes the stock before and after the order, and counts
''' the materials that go negative. All output fields are filled when the constructor returns.
''' </summary>
Public Class cls_sklad_REPORT_Dostupnost_Info

    ' [INPUT]
    Public Artikli_DTable_RAW As DataTable

    ' [OUTPUT]
    Public Sirovine_Stanje_DTable As DataTable
    ''' <summary>
    ''' These counters are reset and recounted in the second pass of FillSirovine_DataTable, so
    ''' TOTAL always equals NEDOSTUPNI plus DOSTUPNI.
    ''' </summary>
    Public Broj_Sirovina_TOTAL As Integer = 0
    Public Broj_Sirovina_NEDOSTUPNI As Integer = 0
    Public Broj_Sirovina_DOSTUPNI As Integer = 0

    Public Sub New(ByVal in_ArtikliDTable As DataTable)
        '
        ' 1) izracunajte sve sirovine, i njihovu kolicinu za TRAZENE Artikle iz NORMATIVA !
        '
        Artikli_DTable_RAW = in_ArtikliDTable

        ' 2) kreirati output TABELU sa ukupnim potrebnim kolicinama SIROVINA
        Sirovine_Stanje_DTable = New DataTable
        ' The column order matters because InsertOrUpdate_SIROVINA_From_Normativ adds rows by
        ' position in exactly this order.
        Sirovine_Stanje_DTable.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
        Sirovine_Stanje_DTable.Columns.Add("si_ime", Type.GetType("System.String"))
        Sirovine_Stanje_DTable.Columns.Add("si_jmj", Type.GetType("System.String"))
        Sirovine_Stanje_DTable.Columns.Add("KOLICINA_ZA_RACUN", Type.GetType("System.Double"))
        Sirovine_Stanje_DTable.Columns.Add("STANJE_SKLADISTA", Type.GetType("System.Double"))
        Sirovine_Stanje_DTable.Columns.Add("STANJE_NAKON_RACUNA", Type.GetType("System.Double"))

        ' This runs only after the columns exist, because the fill writes cells by column name.
        Call FillSirovine_DataTable()

    End Sub

    Private Sub FillSirovine_DataTable()

        '
        ' 3) Prolazak kroz sve artikle (ARTIKLI)
        '

        Dim iCounter_Artikli As Integer
        Dim iArtikli_Count As Integer = Artikli_DTable_RAW.Rows.Count
        Dim iArtikal_ID As Integer
        Dim dArtikal_Kolicina As Double
        Dim NormativDataTable As DataTable

        For iCounter_Artikli = 0 To iArtikli_Count - 1

            ' A) Sirovine - koje koristi ovaj Artikal
            iArtikal_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Artikli_DTable_RAW.Rows(iCounter_Artikli)("rs_artikal_id_fk"))
            ' The article quantity scales every normative quantity: 3 units of an article that
            ' needs 0.5 of a material add 1.5.
            dArtikal_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Artikli_DTable_RAW.Rows(iCounter_Artikli)("rs_kolicina"))

            ' B) DAJ SVE SIROVINE koje se koriste za Artikal iArtikal_ID
            NormativDataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(iArtikal_ID)

            ' C) Prolaz kroz sve sirovine i dodavanje u tabelu
            Dim iSirovine_COUNT As Integer = NormativDataTable.Rows.Count
            Dim iCounter_Sirovina As Integer
            For iCounter_Sirovina = 0 To iSirovine_COUNT - 1

                ' Each normative row is merged into the output, so a material used by several
                ' articles ends up with one summed row.
                Call InsertOrUpdate_SIROVINA_From_Normativ(dArtikal_Kolicina, NormativDataTable.Rows(iCounter_Sirovina))

            Next

        Next


        '*************** GOTOVO IMAS SVE SIROVINE

        ' ******* STANJE NA SKLADISTU *******
        Dim iSir_Count As Integer = Sirovine_Stanje_DTable.Rows.Count
        Dim iCounter_222 As Integer
        Dim iSirovinaID As Integer
        Dim iSklad_INFOvar As cls_sklad_REPORT_Sirovina_Info_Full
        Dim dRACUN_Kolicina As Double
        Dim dSklad_Kolicina As Double

        Broj_Sirovina_TOTAL = 0
        Broj_Sirovina_NEDOSTUPNI = 0
        Broj_Sirovina_DOSTUPNI = 0
        ' The stock pass starts only after every article is merged, so each material is queried
        ' once against its full total.
        For iCounter_222 = 0 To iSir_Count - 1

            ' 1) Sirovina_ID
            iSirovinaID = mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_Stanje_DTable.Rows(iCounter_222)("si_id_pk"))

            ' 2a) STANJE NA SKLADISTU
            iSklad_INFOvar = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(iSirovinaID, New DateTime(2000, 1, 1), Now, Nothing, Now)
            ' The stock card runs from the start of 2000 up to now, and its end quantity is used
            ' as the current stock.
            Sirovine_Stanje_DTable.Rows(iCounter_222)("STANJE_SKLADISTA") = iSklad_INFOvar.v_kartica_End_KOLICINA

            ' 2b) STANJE NA SKLADISTU NAKON SIROVINA
            dRACUN_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Sirovine_Stanje_DTable.Rows(iCounter_222)("KOLICINA_ZA_RACUN"))
            ' For example, stock 10 and a required 12 give -2, which counts as unavailable; a
            ' result of exactly 0 counts as available.
            dSklad_Kolicina = (iSklad_INFOvar.v_kartica_End_KOLICINA - dRACUN_Kolicina)
            Sirovine_Stanje_DTable.Rows(iCounter_222)("STANJE_NAKON_RACUNA") = dSklad_Kolicina

            ' ----- BROJ SIROVINA -------
            Broj_Sirovina_TOTAL += 1
            If dSklad_Kolicina < 0.0 Then
                Broj_Sirovina_NEDOSTUPNI += 1
            Else
                Broj_Sirovina_DOSTUPNI += 1
            End If

        Next

    End Sub

    Private Sub InsertOrUpdate_SIROVINA_From_Normativ(ByVal inKolicina As Double, ByVal SirNormativRow As DataRow)

        Dim SirovinaVecImaUTabeli As Boolean = False
        Dim k1 As Integer
        Dim k1_BROJAC As Integer = Sirovine_Stanje_DTable.Rows.Count
        For k1 = 0 To k1_BROJAC - 1
            ' This is a linear search by material ID, with both sides converted to integers before
            ' they are compared.
            If mod_convert_data_DB_To_APP_Get_INTEGER(Sirovine_Stanje_DTable.Rows(k1)("si_id_pk")) = mod_convert_data_DB_To_APP_Get_INTEGER(SirNormativRow("no_sirovina_id_fk")) Then
                ' Sirovina ..... VEC POSTOJI u DataTabeli
                SirovinaVecImaUTabeli = True
                ' The amount is added to the running total, and Exit For is enough because a row
                ' is only added when its ID is absent, so IDs stay unique.
                Sirovine_Stanje_DTable.Rows(k1)("KOLICINA_ZA_RACUN") += (inKolicina * mod_convert_data_DB_To_APP_Get_DOUBLE(SirNormativRow("no_kolicina")))
                Exit For
            End If
        Next

        ' A new material starts with its stock columns as DBNull, and the second pass of
        ' FillSirovine_DataTable fills them in.
        If SirovinaVecImaUTabeli = False Then
            ' Sirovina ZA_TABELU
            Sirovine_Stanje_DTable.Rows.Add(SirNormativRow("no_sirovina_id_fk"), _
                                            SirNormativRow("si_ime"), _
                                            SirNormativRow("si_jmj"), _
                                            (inKolicina * mod_convert_data_DB_To_APP_Get_DOUBLE(SirNormativRow("no_kolicina"))), _
                                            DBNull.Value, _
                                            DBNull.Value)
        End If

    End Sub

End Class
