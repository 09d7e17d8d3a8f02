' Holds one bill in memory: its header fields and totals, payment, company and buyer data, up to
' three payment splits, and a DataTable of line items whose columns are fixed by
' CreateEmptyStavkeDTable when the object is constructed. Check_Stavke recomputes each line's
' price, discount, amounts and the two tax shares from its base price, quantity and rates, reports
' the first differing field per line, and writes corrected values back into the rows.
' Check_Zaglavlje then sums the row columns into the calc_ fields and, when they disagree with the
' stored header totals, overwrites those totals. Calling it after Check_Stavke or IzmjenaStavke
' therefore compares the header against the corrected rows. Check_RacunBezStavki and
' Get_RacunDebugDescriptionString only produce report text, and the checking, editing and
' reporting methods return text rather than letting exceptions escape.
Imports system.Convert
Imports system.math
Imports system.Data.SqlClient


Public Class cls_temp_racun

    ''' <summary>
    ''' Identity of the bill. Racun_BrojFull starts every report line the check and edit methods
    ''' produce, and Racun_ID stays -1 until something assigns it.
    ''' </summary>
    Public Racun_ID As Integer
    Public Racun_Sufix As String
    Public Racun_BrojFull As String
    Public Racun_Broj As Integer
    ''' <summary>
    ''' The constructor assigns Nothing to these, which for a DateTime is the type's default value,
    ''' and Get_RacunDebugDescriptionString prints them with default formatting.
    ''' </summary>
    Public Racun_Vrijeme As DateTime
    Public Racun_Dan As DateTime

    ''' <summary>
    ''' Venue data. The constructor sets the IDs to -1, and Get_RacunDebugDescriptionString omits
    ''' the matching name or table number while the ID is still -1.
    ''' </summary>
    Public KonStol_ID As Integer
    Public Kasa_ID As Integer
    Public Kasa_Name As String
    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Stol_ID As Integer
    Public Stol_Number As Integer
    ''' <summary>
    ''' Header discount in percent. Check_Zaglavlje compares it with 100 - 100 * Total /
    ''' Total_Bez_Popusta and replaces it with that value when any header check fails.
    ''' </summary>
    Public Popust As Double

    ''' <summary>
    ''' Header totals as stored with the bill. On the first mismatch with the item-row sums,
    ''' Check_Zaglavlje overwrites Total_Bez_Popusta, Total_PDV, Total_PNP, Total and Popust
    ''' together.
    ''' </summary>
    Public Total_Bez_Popusta As Double
    Public Total_PDV As Double
    Public Total_PNP As Double
    Public Total As Double
    Public Total_ProvizijaNaKartice As Double

    ''' <summary>
    ''' Payment data. The IDs use -1 for unset, while Racun_Placanje_Name is printed in the debug
    ''' text even when it is empty.
    ''' </summary>
    Public Racun_R1_included As Integer
    Public Racun_Placanje_ID As Integer
    Public Racun_Placanje_Name As String
    Public Racun_Placanje_MainCategory_ID As Integer
    Public Racun_Placanje_KarticeProvizija As Double

    ''' <summary>
    ''' Buyer company data. While Racun_Tvrtka_ID is -1, the company name is left out of the debug
    ''' text.
    ''' </summary>
    Public Racun_Tvrtka_ID As Integer
    Public Racun_Tvrtka_Name As String
    Public Racun_Tvrtka_Address As String
    Public Racun_Tvrtka_Place As String
    Public Racun_Tvrtka_MB As String
    Public Racun_Tvrtka_OIB As String
    Public Racun_Tvrtka_GeneralniPopust As Double
    Public Racun_Tvrtka_DaniOdgode As Integer

    ''' <summary>
    ''' Same -1 convention as the company ID: the name is printed only once the ID has been set.
    ''' </summary>
    Public Racun_Narucitelj_ID As Integer
    Public Racun_Narucitelj_Name As String

    ''' <summary>
    ''' One row per bill line, with the columns created by CreateEmptyStavkeDTable. Every method
    ''' here addresses cells by those column names, so a table assigned from outside must carry them
    ''' all.
    ''' </summary>
    Public StavkeRacunaDTable As DataTable
    Public StavkeRacunaDView As DataView

    Public Napomena As String
    Public DatumDospijeca As DateTime
    Public DatumIsporuke As DateTime

    ''' <summary>
    ''' Working totals filled by Check_Zaglavlje from the item rows. They keep the values from its
    ''' last run, and calc_Total_Popust is set only there.
    ''' </summary>
    Public calc_Total_Bez_Popusta As Double = 0
    Public calc_Total_PDV As Double = 0
    Public calc_Total_PNP As Double = 0
    Public calc_Total As Double = 0
    Public calc_Total_Popust As Double = 0

    Public fis_uuid As String
    Public fis_vrijeme_slanja As DateTime
    Public fis_vrijeme_obrade As DateTime
    Public fis_jir As String
    Public fis_paragon_broj As String
    Public fis_ozn_pos_pros As String
    Public fis_ozn_nap_uredaja As String
    Public fis_zastitni_kod As String
    Public fis_naknadna_dostava As Boolean
    Public fis_storno_sign As String
    Public fis_racun_source_id As Integer
    Public fis_np As String


    Public rz_fis_nap_uuid As String
    Public rz_fis_nap_vrijeme_slanja As DateTime
    Public rz_fis_nap_vrijeme_obrade As DateTime
    ''' <summary>
    ''' The constructor does not reset these, so the declared initializers of 0 and -1 are their
    ''' starting values.
    ''' </summary>
    Public rz_fis_nap_iznos As Double = 0
    Public rz_fis_nap_pl_id_fk As Integer = -1
    Public rz_fis_nap_pl_Name As String
    Public rz_fis_nap_pl_MainCategory_ID As Integer = -1
    Public rz_fis_nap_np As String

    Public rz_fis_nap_fiskalizirano As Boolean
    Public rz_fis_nap_naknadna_dostava As Boolean

    ''' <summary>
    ''' Three payment splits. An empty name, the constructor's default, leaves the split out of the
    ''' debug text.
    ''' </summary>
    Public np_1_ID As Integer
    Public np_1_Name As String
    Public np_1_TOTAL As Double

    Public np_2_ID As Integer
    Public np_2_Name As String
    Public np_2_TOTAL As Double

    Public np_3_ID As Integer
    Public np_3_Name As String
    Public np_3_TOTAL As Double


    Public Fisk2_ID As String
    Public Fisk2_STATUS As String
    Public Fisk2_MESSAGE As String
    Public Fisk2_ERROR As String
    Public Fisk2_POSREDNIK As String
    Public Fisk2_BROJ_NARUDZBENICE As String

    'Class members
    Public Fisk_Type As Enum_TIP_FISKALIZACIJE
    Public u_Sustavu_PDVa As Boolean

    ''' <summary>
    ''' Puts every field that the check and report methods test into a known state: IDs get -1 as
    ''' the "not set" marker, texts get empty strings and amounts get 0. It also builds the empty
    ''' item table.
    ''' </summary>
    Sub New()
        Try

            Racun_ID = -1
            Racun_BrojFull = ""
            Racun_Broj = 0
            Racun_Vrijeme = Nothing
            Racun_Dan = Nothing
            KonStol_ID = -1
            Kasa_ID = -1
            Kasa_Name = ""
            Konobar_ID = -1
            Konobar_Name = ""
            Stol_ID = -1
            Stol_Number = -1
            Popust = 0
            Total_Bez_Popusta = 0
            Total_PDV = 0
            Total_PNP = 0
            Total = 0
            Total_ProvizijaNaKartice = 0
            Racun_R1_included = 0

            Racun_Placanje_ID = -1
            Racun_Placanje_Name = ""
            Racun_Placanje_MainCategory_ID = -1
            Racun_Placanje_KarticeProvizija = 0


            Racun_Tvrtka_ID = -1
            Racun_Tvrtka_Name = ""
            Racun_Tvrtka_Address = ""
            Racun_Tvrtka_Place = ""
            Racun_Tvrtka_MB = ""
            Racun_Tvrtka_OIB = ""
            Racun_Tvrtka_GeneralniPopust = 0
            Racun_Tvrtka_DaniOdgode = 0

            Racun_Narucitelj_ID = -1
            Racun_Narucitelj_Name = ""

            ' The table has to exist before any other method runs, because each one starts by
            ' reading StavkeRacunaDTable.Rows.Count.
            StavkeRacunaDTable = CreateEmptyStavkeDTable()

            Napomena = ""
            DatumDospijeca = Nothing
            DatumIsporuke = Nothing

            calc_Total_Bez_Popusta = 0
            calc_Total_PDV = 0
            calc_Total_PNP = 0
            calc_Total = 0

            np_1_ID = -1
            np_1_Name = ""
            np_1_TOTAL = 0

            np_2_ID = -1
            np_2_Name = ""
            np_2_TOTAL = 0

            np_3_ID = -1
            np_3_Name = ""
            np_3_TOTAL = 0

        Catch ex As Exception
            ' A failure is shown in a message box and swallowed, so construction still completes
            ' for the caller.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the item schema: ids and foreign keys as Int32, money and quantity as Double, and the
    ''' two tax rate columns as Int32, which the methods here convert to Double when reading. On a
    ''' failure it shows the message and returns the table with whatever columns had been added so
    ''' far. Its only caller is the constructor.
    ''' </summary>
    Private Function CreateEmptyStavkeDTable() As DataTable
        Dim Stavke_DTable As New DataTable
        Try
            Stavke_DTable.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
            Stavke_DTable.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
            Stavke_DTable.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            Stavke_DTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
            Stavke_DTable.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
            Stavke_DTable.Columns.Add("rs_cijena", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_iznos", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_pdv", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_pnp", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_popust", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            Stavke_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            ' Article-level prices. IzmjenaStavke rewrites ar_cijena with the replacement
            ' article's full price.
            Stavke_DTable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            Stavke_DTable.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
            ' Percent rates fed into the gross-to-tax formula used by Check_Stavke and
            ' IzmjenaStavke.
            Stavke_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Int32"))
            Stavke_DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Int32"))

            Return Stavke_DTable
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return Stavke_DTable
        End Try
    End Function
    ''' <summary>
    ''' Validates the item rows in table order and returns all reports joined by newlines, or an
    ''' empty string when every row agrees with its recomputation. Each row yields at most one
    ''' report, for the first differing field in the order price, discount, base price, VAT, PNP,
    ''' base amount, amount. Each report shows the stored value followed by the computed one in
    ''' parentheses.
    ''' </summary>
    Public Function Check_Stavke() As String
        Dim ErrString = ""

        Try
            Dim num_stavki As Integer
            num_stavki = StavkeRacunaDTable.Rows.Count

            For i = 0 To num_stavki - 1
                Dim Stavka_rs_id As Integer
                Dim Stavka_ar_naziv As String

                Dim Stavka_rs_cijena_bez_popusta As Double
                Dim Stavka_rs_popust As Double
                Dim Stavka_rs_cijena As Double
                Dim Stavka_rs_kolicina As Double
                Dim Stavka_rs_iznos As Double
                Dim Stavka_rs_pdv As Double
                Dim Stavka_rs_pnp As Double
                Dim Stavka_rs_iznos_bez_popusta As Double
                Dim Stavka_gpdv_postotak As Double
                Dim Stavka_gpnp_postotak As Double

                Dim Stavka_cijena_bez_popusta As Double
                Dim Stavka_cijena As Double
                Dim Stavka_popust As Double
                Dim Stavka_cijena1 As Double
                Dim Stavka_popust1 As Double
                Dim Stavka_cijena2 As Double
                Dim Stavka_popust2 As Double
                Dim Stavka_pdv As Double
                Dim Stavka_pnp As Double
                Dim Stavka_iznos_bez_popusta As Double
                Dim Stavka_iznos As Double

                Dim Error_HEAD As String

                Stavka_rs_id = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("rs_id_pk"))
                Stavka_ar_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(StavkeRacunaDTable.Rows(i)("ar_naziv"))
                Stavka_rs_cijena_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_cijena_bez_popusta"))
                Stavka_rs_popust = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_popust"))
                Stavka_rs_cijena = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_cijena"))
                Stavka_rs_kolicina = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_kolicina"))
                Stavka_rs_iznos = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos"))
                Stavka_rs_pdv = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pdv"))
                Stavka_rs_pnp = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pnp"))
                Stavka_rs_iznos_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos_bez_popusta"))
                Stavka_gpdv_postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("gpdv_postotak"))
                Stavka_gpnp_postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("gpnp_postotak"))

                ' Two candidate readings of the line: candidate 1 keeps the stored discount and
                ' derives the price, and candidate 2 keeps the stored price and derives the
                ' discount. Example: base 10.00 at 15 % gives cijena1 = round(10.00 * 85 / 100, 2)
                ' = 8.50, while a stored price of 8.40 gives popust2 = round(100 - 84, 2) = 16.00.
                Stavka_cijena_bez_popusta = Stavka_rs_cijena_bez_popusta
                Stavka_popust1 = Stavka_rs_popust
                Stavka_cijena1 = Math.Round(Stavka_rs_cijena_bez_popusta * (100 - Stavka_popust1) / 100, 2)
                Stavka_cijena2 = Stavka_rs_cijena
                ' Suppose the base price is 0 and the stored price is not. This division then
                ' yields an infinity in Double arithmetic rather than an exception, so the row is
                ' reported with a discount mismatch instead of reaching the catch block.
                Stavka_popust2 = Math.Round(100 - 100 * Stavka_cijena2 / Stavka_cijena_bez_popusta, 2)

                ' The stored discount is kept when it reproduces the stored price, as with 8.50
                ' above. Otherwise the stored price wins and the discount is rederived, as with
                ' 16.00 above, whether or not popust2 matches. In each path the chosen price
                ' equals the stored rs_cijena and the base price equals the stored one, so
                ' disagreements surface in the discount and the derived amounts.
                If Stavka_popust1 = Stavka_rs_popust And Stavka_cijena1 = Stavka_rs_cijena Then
                    Stavka_cijena = Stavka_cijena1
                    Stavka_popust = Stavka_popust1
                ElseIf Stavka_popust2 = Stavka_rs_popust And Stavka_cijena2 = Stavka_rs_cijena Then
                    Stavka_cijena = Stavka_cijena2
                    Stavka_popust = Stavka_popust2
                Else
                    Stavka_cijena = Stavka_cijena2
                    Stavka_popust = Stavka_popust2
                End If

                ' Amounts are rounded after multiplying by quantity. Example: base 10.00 and price
                ' 8.40 at quantity 3 give 30.00 and 25.20.
                Stavka_iznos_bez_popusta = Stavka_cijena_bez_popusta * Stavka_rs_kolicina
                Stavka_iznos = Stavka_cijena * Stavka_rs_kolicina

                Stavka_iznos_bez_popusta = Math.Round(Stavka_iznos_bez_popusta, 2)
                Stavka_iznos = Math.Round(Stavka_iznos, 2)

                ' VAT and PNP are extracted from the gross amount, which contains both: each share
                ' is amount * rate / (100 + VAT rate + PNP rate). Example: 12.50 at 25 % VAT and 3
                ' % PNP gives 12.50 * 25 / 128 = 2.44 and 12.50 * 3 / 128 = 0.29. With PNP at 0,
                ' the VAT is 12.50 * 25 / 125 = 2.50.
                Stavka_pdv = Stavka_iznos * Stavka_gpdv_postotak / (100 + Stavka_gpdv_postotak + Stavka_gpnp_postotak)
                Stavka_pdv = Math.Round(Stavka_pdv, 2)

                Stavka_pnp = Stavka_iznos * Stavka_gpnp_postotak / (100 + Stavka_gpdv_postotak + Stavka_gpnp_postotak)
                Stavka_pnp = Math.Round(Stavka_pnp, 2)

                ' Prefix identifying the bill, row id, article and quantity. It is built for every
                ' row but used only when that row differs.
                Error_HEAD = "* Broj računa: " & Racun_BrojFull & "   Greška - stavka   "
                Error_HEAD &= "Stavka ID: " & Stavka_rs_id & "   Artial: " & Stavka_ar_naziv & "   "
                Error_HEAD &= "Kolicina: " & Stavka_rs_kolicina.ToString("####,##0.00") & "   "

                ' Only the first differing field in this order is reported, so a row with both a
                ' wrong discount and a wrong VAT shows only the discount. The newline is added
                ' between reports, never before the first.
                If (Stavka_cijena <> Stavka_rs_cijena) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "Cijena: " & Stavka_rs_cijena.ToString("####,##0.00") & " (" & Stavka_cijena.ToString("####,##0.00") & ")"
                ElseIf (Stavka_popust <> Stavka_rs_popust) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "Popust: " & Stavka_rs_popust.ToString("####,##0.00") & " (" & Stavka_popust.ToString("####,##0.00") & ")"
                ElseIf (Stavka_cijena_bez_popusta <> Stavka_rs_cijena_bez_popusta) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "Cijena bez popusta: " & Stavka_rs_cijena_bez_popusta.ToString("####,##0.00") & " (" & Stavka_cijena_bez_popusta.ToString("####,##0.00") & ")"
                ElseIf (Stavka_pdv <> Stavka_rs_pdv) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "PDV: " & Stavka_rs_pdv.ToString("####,##0.00") & " (" & Stavka_pdv.ToString("####,##0.00") & ")"
                ElseIf (Stavka_pnp <> Stavka_rs_pnp) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "PNP: " & Stavka_rs_pnp.ToString("####,##0.00") & " (" & Stavka_pnp.ToString("####,##0.00") & ")"
                ElseIf (Stavka_iznos_bez_popusta <> Stavka_rs_iznos_bez_popusta) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "Iznos bez popusta: " & Stavka_rs_iznos_bez_popusta.ToString("####,##0.00") & " (" & Stavka_iznos_bez_popusta.ToString("####,##0.00") & ")"
                ElseIf (Stavka_iznos <> Stavka_rs_iznos) Then
                    If (ErrString <> "") Then
                        ErrString &= vbNewLine
                    End If
                    ErrString &= Error_HEAD & "Iznos: " & Stavka_rs_iznos.ToString("####,##0.00") & " (" & Stavka_iznos.ToString("####,##0.00") & ")"
                End If


                ' The test is on the accumulated report text, not on this row alone. Once any
                ' earlier row has been reported, this row and every later one are written back
                ' with their recomputed values. For rows that matched, this writes the same values
                ' again.
                If (ErrString <> "") Then
                    StavkeRacunaDTable.Rows(i)("rs_iznos") = Stavka_iznos

                    StavkeRacunaDTable.Rows(i)("rs_cijena") = Stavka_cijena
                    StavkeRacunaDTable.Rows(i)("rs_popust") = Stavka_popust

                    StavkeRacunaDTable.Rows(i)("rs_iznos_bez_popusta") = Stavka_iznos_bez_popusta
                    StavkeRacunaDTable.Rows(i)("rs_pdv") = Stavka_pdv
                    StavkeRacunaDTable.Rows(i)("rs_pnp") = Stavka_pnp
                End If

            Next


        Catch ex As Exception
            ' An exception replaces the whole accumulated text, including reports for earlier
            ' rows, with one generic message for the bill. Rows already written back stay changed.
            ErrString = "* Broj računa: " & Racun_BrojFull & "   " & "Greška u obradi stavke"
        End Try


        Return ErrString
    End Function
    ''' <summary>
    ''' Recomputes the header from the item rows and reports at most one mismatch, checked in the
    ''' order VAT, PNP, base amount, total, discount. It sums the rs_ columns as they currently
    ''' stand, so it sees the corrections that Check_Stavke or IzmjenaStavke wrote into the rows.
    ''' </summary>
    Public Function Check_Zaglavlje() As String
        Dim ErrString = ""

        Try
            Dim num_stavki As Integer
            num_stavki = StavkeRacunaDTable.Rows.Count

            ' Reset first, so that repeated calls do not add onto the previous run's sums.
            calc_Total_Bez_Popusta = 0
            calc_Total_PDV = 0
            calc_Total_PNP = 0
            calc_Total = 0

            For i = 0 To (num_stavki - 1)
                calc_Total += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos"))
                calc_Total_Bez_Popusta += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos_bez_popusta"))
                calc_Total_PDV += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pdv"))
                calc_Total_PNP += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pnp"))
            Next

            ' The sums are rounded after adding, because adding Double amounts can leave tiny
            ' remainders and the comparisons below use exact equality.
            calc_Total = Math.Round(calc_Total, 2)
            calc_Total_Bez_Popusta = Math.Round(calc_Total_Bez_Popusta, 2)
            calc_Total_PDV = Math.Round(calc_Total_PDV, 2)
            calc_Total_PNP = Math.Round(calc_Total_PNP, 2)

            ' Whole-bill discount in percent. Example: a total of 90.00 against 100.00 before
            ' discount gives 100 - 90 = 10.00. A zero base total sets 0 instead of dividing by
            ' zero.
            If calc_Total_Bez_Popusta <> 0 Then
                calc_Total_Popust = 100 - 100 * calc_Total / calc_Total_Bez_Popusta
                calc_Total_Popust = Math.Round(calc_Total_Popust, 2)
            Else
                calc_Total_Popust = 0
            End If


            Dim Error_HEAD = "* Broj računa: " & Racun_BrojFull & "   Greška - zaglavlje"

            ' Same format as Check_Stavke: the stored header value first, then the computed one in
            ' parentheses.
            If calc_Total_PDV <> Total_PDV Then
                ErrString &= Error_HEAD & "   PDV: " & Total_PDV.ToString("####,##0.00") & " (" & calc_Total_PDV.ToString("####,##0.00") & ")"

            ElseIf calc_Total_PNP <> Total_PNP Then
                ErrString &= Error_HEAD & "   PNP: " & Total_PNP.ToString("####,##0.00") & " (" & calc_Total_PNP.ToString("####,##0.00") & ")"

            ElseIf calc_Total_Bez_Popusta <> Total_Bez_Popusta Then
                ErrString = Error_HEAD & "   Iznos bez popusta: " & Total_Bez_Popusta.ToString("####,##0.00") & " (" & calc_Total_Bez_Popusta.ToString("####,##0.00") & ")"

            ElseIf calc_Total <> Total Then
                ErrString &= Error_HEAD & "   Iznos: " & Total.ToString("####,##0.00") & " (" & calc_Total.ToString("####,##0.00") & ")"

            ElseIf calc_Total_Popust <> Popust Then
                ErrString &= Error_HEAD & "   Popust: " & Popust.ToString("####,##0.00") & " (" & calc_Total_Popust.ToString("####,##0.00") & ")"
            Else
                ErrString = ""
            End If

            ' All five header values are replaced together, not only the one reported, so after
            ' any mismatch the header equals the rounded row sums.
            If ErrString <> "" Then
                '// overwrite greske u zaglavlju racuna
                Total_Bez_Popusta = calc_Total_Bez_Popusta
                Total_PDV = calc_Total_PDV
                Total_PNP = calc_Total_PNP
                Total = calc_Total
                Popust = calc_Total_Popust
            End If

            Return ErrString


        Catch ex As Exception
            ' The header fields are assigned only after the comparison, so an exception leaves
            ' them unchanged, though the calc_ fields may hold partial sums.
            ErrString = "* Broj računa: " & Racun_BrojFull & "   " & "Greška u obradi zaglavlja"
            Return ErrString
        End Try
    End Function
    ''' <summary>
    ''' Flags a bill with no item rows and quotes the stored header total, so a non-zero amount with
    ''' no lines is visible. Returns an empty string when at least one row exists.
    ''' </summary>
    Public Function Check_RacunBezStavki() As String
        Dim ErrString = ""

        Try
            Dim num_stavki As Integer
            num_stavki = StavkeRacunaDTable.Rows.Count

            If num_stavki = 0 Then
                ErrString = "* Broj računa: " & Racun_BrojFull & "   Greška - zaglavlje  - račun bez stavki   "
                ErrString &= "Iznos: " & Total.ToString("####,##0.00")
            End If

            Return ErrString

        Catch ex As Exception
            ErrString = "* Broj računa: " & Racun_BrojFull & "   " & "Greška u obradi zaglavlja"
            Return ErrString
        End Try
    End Function
    ''' <summary>
    ''' Replaces the article on the row whose rs_id_pk equals in_StavkaID. The row keeps its id,
    ''' quantity and discount, and takes the price, code, name, both tax groups and both rates from
    ''' NoviArtikal. Returns a log of old versus new values, an empty string when no row has that
    ''' id, or a generic message on an exception. Header totals are not updated here, so
    ''' Check_Zaglavlje has to run afterwards for Total and the other header fields to follow the
    ''' changed row.
    ''' </summary>
    Public Function IzmjenaStavke(ByVal in_StavkaID As Integer, ByVal NoviArtikal As cls_osn_artikal) As String

        Dim ErrString As String = ""


        Try

            Dim StavkaID As Integer

            Dim stavka_Sifra As Integer

            Dim staro_Cijena_bez_popusta As Double
            Dim staro_Popust As Double
            Dim staro_Cijena As Double
            Dim staro_Cijena_artikla As Double
            Dim staro_Kol As Double
            Dim staro_PDV As Double
            Dim staro_PNP As Double
            Dim staro_Iznos As Double
            Dim staro_Iznos_bez_popusta As Double
            Dim staro_GPdv_ID As Integer
            Dim staro_GPnp_ID As Integer

            Dim staro_GPdv_Postotak As Double
            Dim staro_GPnp_Postotak As Double

            Dim staro_Stavka_naziv As String
            Dim starom_artikalu_id As Integer

            Dim staro_stavka_index As Integer
            Dim staro_Sifra As Double

            'novi artikal
            Dim Novi_Cijena As Double
            Dim Novi_Cijena_popust As Double
            Dim Novi_Cijena_bez_popusta As Double
            Dim Novi_Popust As Double
            Dim Novi_Kol As Double
            Dim Novi_PDV As Double
            Dim Novi_PNP As Double
            Dim Novi_Iznos As Double
            Dim Novi_Iznos_bez_popusta As Double
            Dim Novi_GPdv_ID As Integer
            Dim Novi_GPnp_ID As Integer

            Dim Novi_GPdv_Postotak As Double
            Dim Novi_GPnp_Postotak As Double

            Dim Novi_Stavka_naziv As String
            Dim Noviartikalu_id As Integer

            staro_Stavka_naziv = ""
            Novi_Stavka_naziv = ""

            Dim num_stavki As Integer

            num_stavki = StavkeRacunaDTable.Rows.Count

            For i = 0 To num_stavki - 1

                ' Only the first matching row is changed, because Exit For ends the scan after the
                ' edit.
                If in_StavkaID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("rs_id_pk")) Then
                    '// saving existing item
                    StavkaID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("rs_id_pk"))
                    starom_artikalu_id = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("rs_artikal_id_fk"))
                    staro_Sifra = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("ar_sifra"))
                    staro_Cijena_artikla = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("ar_cijena"))
                    staro_Stavka_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(StavkeRacunaDTable.Rows(i)("ar_naziv"))

                    staro_Cijena_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_cijena_bez_popusta"))
                    staro_Popust = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_popust"))
                    staro_Cijena = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_cijena"))

                    staro_Kol = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_kolicina"))
                    staro_PDV = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pdv"))
                    staro_PNP = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pnp"))
                    staro_Iznos = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos"))
                    staro_Iznos_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos_bez_popusta"))
                    staro_GPdv_ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("rs_gpdv_id_fk"))
                    staro_GPnp_ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(i)("rs_gpnp_id_fk"))

                    staro_GPdv_Postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("gpdv_postotak"))
                    staro_GPnp_Postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("gpnp_postotak"))

                    '//novi artikal
                    staro_stavka_index = StavkaID

                    Noviartikalu_id = NoviArtikal.ID
                    stavka_Sifra = NoviArtikal.SIFRA
                    Novi_Stavka_naziv = NoviArtikal.Naziv

                    ' Discount and quantity come from the old row; price and tax rates come from
                    ' the new article. Example: new price 20.00, old discount 10 and quantity 3
                    ' give a discounted price of 18.00, amount 54.00 and amount before discount
                    ' 60.00. At 25 % VAT and 3 % PNP, the shares are 54 * 25 / 128 = 10.55 and 54
                    ' * 3 / 128 = 1.27.
                    Novi_Popust = staro_Popust
                    Novi_Cijena_bez_popusta = NoviArtikal.Cijena
                    Novi_Cijena = NoviArtikal.Cijena
                    ' The discounted unit price is rounded to two decimals before it is multiplied
                    ' by quantity, the same way Check_Stavke derives its first candidate price.
                    Novi_Cijena_popust = Math.Round(Novi_Cijena * (100 - staro_Popust) / 100, 2)

                    Novi_Kol = staro_Kol

                    Novi_GPdv_ID = NoviArtikal.PDV_ID
                    Novi_GPnp_ID = NoviArtikal.PNP_ID
                    Novi_GPdv_Postotak = NoviArtikal.PDV_Postotak
                    Novi_GPnp_Postotak = NoviArtikal.PNP_Postotak

                    Novi_Iznos_bez_popusta = Math.Round(Novi_Cijena * Novi_Kol, 2)
                    Novi_Iznos = Math.Round(Novi_Cijena_popust * Novi_Kol, 2)

                    Novi_Iznos_bez_popusta = Math.Round(Novi_Iznos_bez_popusta, 2)
                    Novi_Iznos = Math.Round(Novi_Iznos, 2)

                    ' Uses the same gross-to-tax extraction as Check_Stavke.
                    Novi_PDV = Novi_Iznos * Novi_GPdv_Postotak / (100 + Novi_GPdv_Postotak + Novi_GPnp_Postotak)
                    Novi_PDV = Math.Round(Novi_PDV, 2)

                    Novi_PNP = Novi_Iznos * Novi_GPnp_Postotak / (100 + Novi_GPdv_Postotak + Novi_GPnp_Postotak)
                    Novi_PNP = Math.Round(Novi_PNP, 2)


                    '//pravimo promjenu

                    StavkeRacunaDTable.Rows(i)("rs_id_pk") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(staro_stavka_index)
                    StavkeRacunaDTable.Rows(i)("rs_artikal_id_fk") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Noviartikalu_id)
                    StavkeRacunaDTable.Rows(i)("ar_sifra") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(stavka_Sifra)

                    ' ar_cijena and rs_cijena_bez_popusta both receive the new article's full
                    ' price, before discount.
                    StavkeRacunaDTable.Rows(i)("ar_cijena") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Cijena_bez_popusta)

                    StavkeRacunaDTable.Rows(i)("ar_naziv") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(Novi_Stavka_naziv)
                    StavkeRacunaDTable.Rows(i)("rs_cijena_bez_popusta") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Cijena)
                    StavkeRacunaDTable.Rows(i)("rs_popust") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Popust)
                    StavkeRacunaDTable.Rows(i)("rs_cijena") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Cijena_popust)
                    StavkeRacunaDTable.Rows(i)("rs_kolicina") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Kol)
                    StavkeRacunaDTable.Rows(i)("rs_pdv") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_PDV)
                    StavkeRacunaDTable.Rows(i)("rs_pnp") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_PNP)
                    StavkeRacunaDTable.Rows(i)("rs_iznos") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Iznos)
                    StavkeRacunaDTable.Rows(i)("rs_iznos_bez_popusta") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_Iznos_bez_popusta)
                    StavkeRacunaDTable.Rows(i)("rs_gpdv_id_fk") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_GPdv_ID)
                    StavkeRacunaDTable.Rows(i)("rs_gpnp_id_fk") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_GPnp_ID)
                    StavkeRacunaDTable.Rows(i)("gpdv_postotak") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_GPdv_Postotak)
                    StavkeRacunaDTable.Rows(i)("gpnp_postotak") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Novi_GPnp_Postotak)


                    '//logiranje izmjene

                    ErrString = "* Broj računa: " & Me.Racun_BrojFull & "   ukupan iznos: " & Me.Total.ToString("####,##0.00") & "      zamjenjena kolicina: " & Novi_Kol.ToString("####,##0.00") & vbNewLine
                    ErrString &= "     Željeni artikal: " & staro_Stavka_naziv & "  "
                    ErrString &= "Cijena bez popusta: " & staro_Cijena_bez_popusta.ToString("####,##0.00") & "  "
                    ErrString &= "Popust: " & staro_Popust.ToString("####,##0.00") & "  "
                    ErrString &= "Cijena: " & staro_Cijena.ToString("####,##0.00") & "  "
                    ErrString &= "PDV: " & staro_PDV.ToString("####,##0.00") & "  "
                    ErrString &= "PNP: " & staro_PNP.ToString("####,##0.00") & "  "
                    ErrString &= "Iznos: " & staro_Iznos.ToString("####,##0.00") & vbNewLine

                    ErrString &= "     Zamjenski artikal: " & Novi_Stavka_naziv & "  "
                    ErrString &= "Cijena bez popusta: " & Novi_Cijena.ToString("####,##0.00") & "  "
                    ErrString &= "Popust: " & Novi_Popust.ToString("####,##0.00") & "  "
                    ErrString &= "Cijena: " & Novi_Cijena_popust.ToString("####,##0.00") & "  "
                    ErrString &= "PDV: " & Novi_PDV.ToString("####,##0.00") & "  "
                    ErrString &= "PNP: " & Novi_PNP.ToString("####,##0.00") & "  "
                    ErrString &= "Iznos: " & Novi_Iznos.ToString("####,##0.00")

                    Exit For
                End If
            Next


        Catch ex As Exception
            ErrString = "* Broj računa: " & Racun_BrojFull & "   Greška u obradi stavke"
        End Try

        Return ErrString
    End Function

    ''' <summary>
    ''' Builds a readable dump of the bill. The first line covers identity, venue, payment, totals,
    ''' company, buyer and payment splits. After it come two lines per item row with the stored
    ''' rates, prices, quantity and amounts. Optional parts are skipped while their ID is still -1
    ''' or their split name is empty, which are the constructor's defaults.
    ''' </summary>
    Public Function Get_RacunDebugDescriptionString() As String

        Dim err_string As String = ""

        Try

            Dim num_stavki As Integer

            Dim Stavka_ar_naziv0 As String

            Dim Stavka_rs_kolicina0 As Double
            Dim Stavka_rs_cijena_bez_popusta0 As Double
            Dim Stavka_rs_cijena0 As Double
            Dim Stavka_rs_iznos_bez_popusta0 As Double
            Dim Stavka_rs_iznos0 As Double
            Dim Stavka_rs_pdv0 As Double
            Dim Stavka_rs_pnp0 As Double

            Dim Stavka_rs_popust0 As Double
            Dim Stavka_gpdv_postotak0 As Double
            Dim Stavka_gpnp_postotak0 As Double


            ' Racun_Dan, Racun_Vrijeme and Popust are joined with default string conversion, so
            ' their format follows the current culture, unlike the money fields with their fixed
            ' two-decimal pattern.
            err_string = "* Račun ID: " & Me.Racun_ID & "   "
            err_string &= "Broj: " & Me.Racun_BrojFull & "   "
            err_string &= "Nadnevak: " & Me.Racun_Dan & "   "
            err_string &= "Vrijeme: " & Me.Racun_Vrijeme & "   "

            If Me.Kasa_ID <> -1 Then
                err_string &= "Kasa: " & Me.Kasa_Name & "   "
            End If

            If Me.Konobar_ID <> -1 Then
                err_string &= "Konobar: " & Me.Konobar_Name & "   "
            End If

            If Me.Stol_ID <> -1 Then
                err_string &= "Stol: " & Me.Stol_Number & "   "
            End If

            err_string &= "Popust: " & Me.Popust & "   "

            err_string &= "Plaćanje: " & Me.Racun_Placanje_Name & "   "
            err_string &= "PDV: " & Me.Total_PDV.ToString("####,##0.00") & "   "
            err_string &= "PNP: " & Me.Total_PNP.ToString("####,##0.00") & "   "
            err_string &= "Iznos bez popusta: " & Me.Total_Bez_Popusta.ToString("####,##0.00") & "   "
            err_string &= "Ukupno: " & Me.Total.ToString("####,##0.00") & "   "

            If Me.Racun_Tvrtka_ID <> -1 Then
                err_string &= "Tvrtka: " & Me.Racun_Tvrtka_Name & "   "
            End If

            If Me.Racun_Narucitelj_ID <> -1 Then
                err_string &= "Naručitelj: " & Me.Racun_Narucitelj_Name & "   "
            End If

            If Me.np_1_Name <> "" Then
                err_string &= "Plaćanje 1: " & Me.np_1_Name & "   "
                err_string &= "Total 1: " & Me.np_1_TOTAL.ToString("####,##0.00") & "   "
            End If

            If Me.np_2_Name <> "" Then
                err_string &= "Plaćanje 2: " & Me.np_2_Name & "   "
                err_string &= "Total 2: " & Me.np_2_TOTAL.ToString("####,##0.00") & "   "
            End If

            If Me.np_3_Name <> "" Then
                err_string &= "Plaćanje 3: " & Me.np_3_Name & "   "
                err_string &= "Total 3: " & Me.np_3_TOTAL.ToString("####,##0.00") & "   "
            End If


            ' Trim removes the spaces left after the last appended part, before the newline that
            ' ends the header line.
            err_string = err_string.Trim & vbNewLine

            num_stavki = Me.StavkeRacunaDTable.Rows.Count

            For i = 0 To (num_stavki - 1)

                Stavka_ar_naziv0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(StavkeRacunaDTable.Rows(i)("ar_naziv"))

                Stavka_rs_cijena_bez_popusta0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_cijena_bez_popusta"))
                Stavka_rs_cijena0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_cijena"))
                Stavka_rs_popust0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_popust"))

                Stavka_rs_kolicina0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_kolicina"))
                Stavka_gpdv_postotak0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("gpdv_postotak"))
                Stavka_gpnp_postotak0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("gpnp_postotak"))

                Stavka_rs_iznos0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos"))
                Stavka_rs_iznos_bez_popusta0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_iznos_bez_popusta"))

                Stavka_rs_pdv0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pdv"))
                Stavka_rs_pnp0 = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(i)("rs_pnp"))

                ' The amounts are rounded for display only; the rows themselves are not modified.
                Stavka_rs_iznos0 = Math.Round(Stavka_rs_iznos0, 2)
                Stavka_rs_iznos_bez_popusta0 = Math.Round(Stavka_rs_iznos_bez_popusta0, 2)
                Stavka_rs_pdv0 = Math.Round(Stavka_rs_pdv0, 2)
                Stavka_rs_pnp0 = Math.Round(Stavka_rs_pnp0, 2)

                err_string &= "  ---- Artikal: " & Stavka_ar_naziv0 & "  Popust: " & Stavka_rs_popust0.ToString("####,##0.00") &
                    "  Cijena bez popusta: " & Stavka_rs_cijena_bez_popusta0.ToString("####,##0.00") &
                    "  Cijena: " & Stavka_rs_cijena0.ToString("####,##0.00") &
                    "  PDV postotak: " & Stavka_gpdv_postotak0.ToString("####,##0.00") &
                    "  PNP postotak: " & Stavka_gpnp_postotak0.ToString("####,##0.00") &
                    vbNewLine

                err_string &= "         Kol: " & Stavka_rs_kolicina0.ToString("####,##0.00") & "  Iznos bez popusta: " & Stavka_rs_iznos_bez_popusta0.ToString("####,##0.00") &
                    "  PDV: " & Stavka_rs_pdv0.ToString("####,##0.00") &
                    "  PNP: " & Stavka_rs_pnp0.ToString("####,##0.00") &
                    "  Iznos: " & Stavka_rs_iznos0.ToString("####,##0.00") &
                    vbNewLine

            Next

            Return err_string

        Catch ex As Exception
            ' Unlike the other report methods, this one both shows the exception in a message box
            ' and returns its full text as the result.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            err_string = ex.ToString

            Return err_string
        End Try
    End Function

End Class
