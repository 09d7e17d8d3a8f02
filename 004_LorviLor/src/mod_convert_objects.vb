''' <summary>
''' Builds an external receipt object from a LANRERA supplier invoice. Supplier identity comes from
''' the mod_config values, while the number, dates and note fields come from the invoice header.
''' Each row of the invoice's DTable_ARTIKLI becomes one line in the receipt's Stavke_DTable, with
''' tax and line totals computed here. Header totals start at zero; after the loop the line table's
''' default view is attached and Recalculate_TOTALS is called, so the totals the caller sees come
''' from that method, not from this one.
''' </summary>
Public Module mod_convert_objects


    Public Function mod_convert_objects_Get_PRIMKA_EXTERNAL_From_LANRERA_PRIMKA(ByVal inObj As cls_lanrera_PARTNER_FAKTURA, ByVal In_Artikli_LANRERA_Obj1 As cls_lanrera_ARTIKLI) As cls_sklad_primka_external

        Dim RetObj As New cls_sklad_primka_external
        RetObj.ID = -1
        RetObj.Source = PubVar_Dobavljac_LANRERA_Source
        RetObj.dob_naziv = PubVar_Dobavljac_LANRERA_Naziv
        RetObj.dob_adresa = PubVar_Dobavljac_LANRERA_Adresa
        RetObj.dob_mjesto = PubVar_Dobavljac_LANRERA_Mjesto
        RetObj.dob_oib = PubVar_Dobavljac_LANRERA_OIB
        RetObj.dob_iban = PubVar_Dobavljac_LANRERA_IBAN

        RetObj.broj = inObj.var_BROJ_RACUNA
        RetObj.datum = inObj.var_DATUM_RACUNA
        RetObj.datum_dospijeca = inObj.var_DATUM_DOSPJECA
        RetObj.datum_knjizenja = inObj.var_DATUM_KNJIZENJA
        RetObj.datum_isporuke = inObj.var_DATUM_ISPORUKE
        RetObj.Ukupno_VPC = 0
        RetObj.Ukupno_PDV = 0
        RetObj.Ukupno_POV_NAK = 0
        RetObj.Ukupno_MPC = 0


        RetObj.note_1 = inObj.var_PRIMATELJ
        RetObj.note_2 = inObj.var_SKLADISTE
        RetObj.note_3 = inObj.var_KOMERCIJALIST
        RetObj.note_4 = inObj.var_OPERATER

        RetObj.Status = str_Lanrera_Status_NEOBRADENO
        RetObj.Napomena = ""

        'STAVKE
        Dim drnew As DataRow


        Dim artikl_barcode As String

        Dim kolicina_PovNak As Double


        Dim var_ARTIKL As String
        Dim var_KOLICINA As Double
        Dim var_IZNOS_BEZ_POREZA As Double
        Dim var_POREZ_STOPA As Double

        Dim var_POREZ_IZNOS As Double
        Dim var_POREZ_ZA_KOL_PNAK As Double

        Dim var_UKUPNO_SA_POREZOM As Double

        For Each row As DataRow In inObj.DTable_ARTIKLI.Rows

            ' Amounts and the tax rate go through the DB_To_APP converters, so DBNull or
            ' non-numeric cells count as 0 in the arithmetic below; a column name missing from the
            ' invoice table throws out of this function.
            var_ARTIKL = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("ARTIKL"))
            var_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("var_KOLICINA"))
            var_IZNOS_BEZ_POREZA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("var_IZNOS_BEZ_POREZA"))
            var_POREZ_STOPA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("var_POREZ_STOPA"))

            Dim Artikl_Lanrera_obj As cls_lanrera_ARTIKAL = Nothing

            If Artikl_Lanrera_obj IsNot Nothing Then

                If Artikl_Lanrera_obj.var_Kol_PovNak <> 0 Then
                    kolicina_PovNak = 0.5
                Else
                    kolicina_PovNak = 0
                End If

                artikl_barcode = Artikl_Lanrera_obj.EAN
            Else

                kolicina_PovNak = 0
                artikl_barcode = ""

            End If

            kolicina_PovNak = 0

            ' Each amount is rounded to 2 decimals: a line of 100.00 at a rate of 25 gives tax
            ' 25.00; with kolicina_PovNak at 0 the POV_NAK amount is 0 whatever the quantity, and
            ' the line total is 125.00.
            var_POREZ_IZNOS = Math.Round(var_IZNOS_BEZ_POREZA * var_POREZ_STOPA / 100, 2)
            var_POREZ_ZA_KOL_PNAK = Math.Round(kolicina_PovNak * var_KOLICINA, 2)
            var_UKUPNO_SA_POREZOM = Math.Round(var_IZNOS_BEZ_POREZA + var_POREZ_IZNOS + var_POREZ_ZA_KOL_PNAK, 2)

            drnew = RetObj.Stavke_DTable.NewRow

            drnew.Item("pes_id_pk") = DBNull.Value
            drnew.Item("pes_erz_id_fk") = DBNull.Value
            ' Empty code or barcode text is stored as DBNull.Value rather than an empty string,
            ' through APP_To_DB_Get_TEXT.
            drnew.Item("pes_si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(var_ARTIKL)
            drnew.Item("pes_si_barcode") = mod_convert_data_APP_To_DB_Get_TEXT(artikl_barcode)

            ' Name, unit, price, quantity and discount are copied straight from the invoice row
            ' without the converters, so a DBNull there stays DBNull in the receipt line; the
            ' stored quantity is the raw cell even though the arithmetic used the converted value.
            drnew.Item("pes_si_naziv") = row.Item("var_NAZIV")
            drnew.Item("pes_si_jmj") = row.Item("var_JMJ")
            drnew.Item("pes_si_cijena_vpc") = row.Item("var_CIJENA")
            drnew.Item("pes_si_pov_nak") = kolicina_PovNak

            drnew.Item("pes_kolicina") = row.Item("var_KOLICINA")

            drnew.Item("pes_rabat_postotak") = row.Item("var_RABAT_STOPA")

            drnew.Item("pes_porez_postotak") = var_POREZ_STOPA
            drnew.Item("pes_uk_VPC") = var_IZNOS_BEZ_POREZA
            drnew.Item("pes_uk_PDV") = var_POREZ_IZNOS
            drnew.Item("pes_uk_POV_NAK") = var_POREZ_ZA_KOL_PNAK
            drnew.Item("pes_uk_MPC") = var_UKUPNO_SA_POREZOM
            RetObj.Stavke_DTable.Rows.Add(drnew)

        Next

        'LINK TABLE TO DEF VIEW
        RetObj.Stavke_DView = RetObj.Stavke_DTable.DefaultView

        'RECALC FOR TOTALS
        RetObj.Recalculate_TOTALS()

        ' The caller receives a new object with ID -1 and status str_Lanrera_Status_NEOBRADENO;
        ' nothing is saved within this function.
        Return RetObj

    End Function

End Module
