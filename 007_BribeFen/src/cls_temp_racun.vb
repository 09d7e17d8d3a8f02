''' <summary>
''' Holds one cash-register bill (račun) as plain public fields: header data, totals, fiscalisation
''' data and its items (stavke). The constructor sets every ID to -1 and text to "" as "not set"
''' markers, and builds an empty item table. The caller must assign StavkeRacunaDView.
''' Recalculate_STAVKE writes each item's amounts back through that view, and Recalculate_TOTALS
''' then sums those same view columns into the header totals, so it must run second. The two debug
''' methods format the fields into text. All methods catch their own exceptions and show them in a
''' message box.
''' </summary>
Public Class cls_temp_racun

    ''' <summary>
    ''' -1 marks a bill that has no ID; both debug strings print it as is.
    ''' </summary>
    Public ID As Integer
    Public Sufix As String
    Public BrojFull As String
    Public Broj As Integer
    Public Racun_Vrijeme As DateTime
    Public Racun_Dan As DateTime

    ''' <summary>
    ''' Here and for Kasa_ID, Tvrtka_ID and Narucitelj_ID, -1 means "none", and both debug strings
    ''' then leave out the matching name.
    ''' </summary>
    Public Djelatnik_ID As Integer
    Public Djelatnik_Name As String
    Public Djelatnik_Oznaka As String
    Public Djelatnik_OIB As String
    Public Djelatnik_Status As String

    Public Kasa_ID As Integer
    Public Kasa_Name As String

    Public Tvrtka_ID As Integer
    Public Tvrtka_Name As String
    Public Tvrtka_Address As String
    Public Tvrtka_Place As String
    Public Tvrtka_MB As String
    Public Tvrtka_OIB As String
    Public Tvrtka_DaniOdgode As Integer

    Public Narucitelj_ID As Integer
    Public Narucitelj_Name As String

    Public Placanje_ID As Integer
    Public Placanje_Name As String
    Public Placanje_MainCategory_ID As Integer

    ''' <summary>
    ''' Up to three payment parts. A part appears in the debug strings only when its name is not
    ''' empty, whatever its ID or total.
    ''' </summary>
    Public np_1_ID As Integer
    Public np_1_Name As String
    Public np_2_ID As Integer
    Public np_2_Name As String
    Public np_3_ID As Integer
    Public np_3_Name As String

    ''' <summary>
    ''' Discount percentage for the whole bill, derived in Recalculate_TOTALS from the two summed
    ''' totals. For example, 200.00 before discount and 180.00 after gives 100 - 90 = 10.
    ''' </summary>
    Public Popust As Double
    Public Total_Povratna_Naknada As Double
    Public Total_Bez_Popusta As Double
    Public Total_PDV As Double
    ''' <summary>
    ''' Tax base, set only by Recalculate_TOTALS as Total_Ukupno - Total_Povratna_Naknada -
    ''' Total_PDV. It is not in the constructor, so it starts at the Double default of 0.
    ''' </summary>
    Public Total_Osnovica As Double
    Public Total_Ukupno As Double
    Public np_1_TOTAL As Double
    Public np_2_TOTAL As Double
    Public np_3_TOTAL As Double

    Public Kartica_Broj As String
    Public Kartica_Korisnik As String
    Public DatumDospijeca As DateTime
    Public Napomena As String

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
    ''' The rz_fis_nap fields are never set by the constructor. Only these three have initial values
    ''' (0.0 and -1); the rest keep their type defaults.
    ''' </summary>
    Public rz_fis_nap_iznos As Double = 0.0
    Public rz_fis_nap_pl_id_fk As Integer = -1
    Public rz_fis_nap_pl_Name As String
    Public rz_fis_nap_pl_MainCategory_ID As Integer = -1
    Public rz_fis_nap_np As String
    Public rz_fis_nap_fiskalizirano As Boolean
    Public rz_fis_nap_naknadna_dostava As Boolean

    ''' <summary>
    ''' The constructor does not assign these, so they stay Nothing until a caller sets them. In VB
    ''' string comparison, Nothing still compares equal to "".
    ''' </summary>
    Public Fisk2_ID As String
    Public Fisk2_STATUS As String
    Public Fisk2_MESSAGE As String
    Public Fisk2_ERROR As String
    Public Fisk2_POSREDNIK As String
    Public Fisk2_BROJ_NARUDZBENICE As String


    ''' <summary>
    ''' Neither field is set by the constructor, so they start at the enum's zero value and False.
    ''' </summary>
    Public Fisk_Type As Enum_TIP_FISKALIZACIJE
    Public u_Sustavu_PDVa As Boolean
  
    ''' <summary>
    ''' Only the table is built here. The view stays Nothing until a caller assigns it.
    ''' Recalculate_TOTALS then leaves every total at zero, and Recalculate_STAVKE throws, which its
    ''' handler catches.
    ''' </summary>
    Public StavkeRacunaDTable As DataTable
    Public StavkeRacunaDView As DataView

    ''' <summary>
    ''' Any exception is shown with its full text, and the object is still returned, possibly partly
    ''' filled.
    ''' </summary>
    Public Sub New()
        Try


            ID = -1
            Sufix = ""
            BrojFull = ""
            Broj = -1
            ' New DateTime is DateTime.MinValue. This is also the "not set" value for
            ' DatumDospijeca and the fis_ times.
            Racun_Vrijeme = New DateTime
            Racun_Dan = New DateTime

            Djelatnik_ID = -1
            Djelatnik_Name = ""
            Djelatnik_Oznaka = ""
            Djelatnik_OIB = ""
            Djelatnik_Status = ""

            Kasa_ID = -1
            Kasa_Name = ""

            Tvrtka_ID = -1
            Tvrtka_Name = ""
            Tvrtka_Address = ""
            Tvrtka_Place = ""
            Tvrtka_MB = ""
            Tvrtka_OIB = ""
            Tvrtka_DaniOdgode = 0

            Narucitelj_ID = -1
            Narucitelj_Name = ""

            Placanje_ID = -1
            Placanje_Name = ""
            Placanje_MainCategory_ID = -1

            np_1_ID = -1
            np_1_Name = ""
            np_2_ID = -1
            np_2_Name = ""
            np_3_ID = -1
            np_3_Name = ""

            Total_PDV = 0.0
            Total_Bez_Popusta = 0.0
            Popust = 0.0
            Total_Ukupno = 0.0
            np_1_TOTAL = 0.0
            np_2_TOTAL = 0.0
            np_3_TOTAL = 0.0

            Kartica_Broj = ""
            Kartica_Korisnik = ""
            DatumDospijeca = New DateTime
            Napomena = ""

            fis_uuid = ""
            fis_vrijeme_slanja = New DateTime
            fis_vrijeme_obrade = New DateTime
            fis_jir = ""
            fis_paragon_broj = ""
            fis_ozn_pos_pros = ""
            fis_ozn_nap_uredaja = ""
            fis_zastitni_kod = ""
            fis_naknadna_dostava = False
            fis_storno_sign = ""
            fis_racun_source_id = -1
            fis_np = ""

            ' Without this, the long debug string would fail on its row count.
            StavkeRacunaDTable = CreateEmptyStavkeDTable()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the column layout that Get_RacunDebugDescriptionString_LONG reads by name. The item
    ''' columns come first, then the article, then the VAT group.
    ''' </summary>
    Private Function CreateEmptyStavkeDTable() As DataTable
        Dim _ret As New DataTable
        Try

            _ret.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
            _ret.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
            _ret.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
            _ret.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            _ret.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_popust", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_cijena", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_iznos", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_pdv", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_zavisni_trosak", Type.GetType("System.Double"))
            _ret.Columns.Add("rs_povratna_naknada", Type.GetType("System.Double"))

            _ret.Columns.Add("ar_sifra ", Type.GetType("System.String"))
            _ret.Columns.Add("ar_barcode", Type.GetType("System.String"))
            _ret.Columns.Add("ar_naziv", Type.GetType("System.String"))
            _ret.Columns.Add("ar_jmj", Type.GetType("System.String"))

            _ret.Columns.Add("gpdv_name", Type.GetType("System.String"))
            _ret.Columns.Add("gpdv_postotak", Type.GetType("System.Int32"))

            Return _ret

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try
        ' Reached only after an exception, so the table may hold only the columns added before the
        ' failure.
        Return _ret

    End Function

    ''' <summary>
    ''' Builds a header line of "Label: value" pairs, each separated by three spaces, then two
    ''' indented lines for each row of StavkeRacunaDTable. On an exception it shows the error and
    ''' returns the exception text in place of the description.
    ''' </summary>
    Public Function Get_RacunDebugDescriptionString_LONG() As String
        Try

            Dim _count As Integer

            Dim __rs_iznos_bez_popusta As Double
            Dim __rs_iznos As Double

            Dim _i As Integer

            Dim _artikal_naziv As String
            Dim _cijena As Double
            Dim _cijena_bez_popusta As Double
            Dim _popust As Double
            Dim _kolicina As Double
            Dim _gpdv_postotak As Double
            Dim _rs_pdv As Double



            Dim _ret As String = ""

            ' CStr on the dates follows the current culture's date and time format.
            _ret = "* Račun ID: " & CStr(Me.ID) & "   "
            _ret = _ret & "Broj: " & Me.BrojFull & "   "

            _ret = _ret & "Nadnevak: " & CStr(Me.Racun_Dan) & "   "
            _ret = _ret & "Vrijeme: " & CStr(Me.Racun_Vrijeme) & "   "

            If Me.Kasa_ID <> -1 Then
                _ret = _ret & "Kasa: " & Me.Kasa_Name & "   "
            End If

            If Me.Djelatnik_ID <> -1 Then
                _ret = _ret & "Djelatnik: " & Me.Djelatnik_Name & "   "
            End If

            _ret = _ret & "Popust: " & Me.Popust & "   "
            _ret = _ret & "Plaćanje: " & Me.Placanje_Name & "   "

            ' "####,##0.00" groups thousands and always keeps two decimals, so 1234.5 becomes
            ' "1,234.50". The culture decides which separators are used.
            _ret = _ret & "PovNak: " & Me.Total_Povratna_Naknada.ToString("####,##0.00") & "   "
            _ret = _ret & "PDV: " & Me.Total_PDV.ToString("####,##0.00") & "   "


            _ret = _ret & "Iznos bez popusta: " & Me.Total_Bez_Popusta.ToString("####,##0.00") & "   "
            _ret = _ret & "Ukupno: " & Me.Total_Ukupno.ToString("####,##0.00") & "   "

            If Me.Tvrtka_ID <> -1 Then
                _ret = _ret & "Tvrtka: " & Me.Tvrtka_Name & "   "
            End If
            If Me.Narucitelj_ID <> -1 Then
                _ret = _ret & "Naručitelj: " & Me.Narucitelj_Name & "   "
            End If

            ' Card fields left as Nothing also count as "" here, so they are skipped.
            If Me.Kartica_Broj <> "" Then
                _ret = _ret & "Broj kartice: " & Me.Kartica_Broj & "   "
            End If
            If Me.Kartica_Korisnik <> "" Then
                _ret = _ret & "Korisnik kartice: " & Me.Kartica_Korisnik & "   "
            End If

            If Me.np_1_Name <> "" Then
                _ret = _ret & "Plaćanje 1: " & Me.np_1_Name & "   "
                _ret = _ret & "Total 1: " & Me.np_1_TOTAL.ToString("####,##0.00") & "   "
            End If

            If Me.np_2_Name <> "" Then
                _ret = _ret & "Plaćanje 2: " & Me.np_2_Name & "   "
                _ret = _ret & "Total 2: " & Me.np_2_TOTAL.ToString("####,##0.00") & "   "
            End If

            If Me.np_3_Name <> "" Then
                _ret = _ret & "Plaćanje 3: " & Me.np_3_Name & "   "
                _ret = _ret & "Total 3: " & Me.np_3_TOTAL.ToString("####,##0.00") & "   "
            End If

            ' Trim removes the trailing three spaces before the newline that ends the header.
            _ret = _ret.Trim & vbNewLine

            ' Reads the table, not the view, so any row-filter on StavkeRacunaDView has no effect
            ' here. With no rows, only the header line is returned.
            _count = StavkeRacunaDTable.Rows.Count
            For _i = 0 To _count - 1

                _artikal_naziv = mod_convert_data_DB_To_APP_Get_TEXT(StavkeRacunaDTable.Rows(_i).Item("ar_naziv"))
                _cijena_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_cijena_bez_popusta"))
                _cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_cijena"))
                _popust = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_popust"))
                _kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_kolicina"))
                _gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("gpdv_postotak"))

                __rs_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_iznos"))
                __rs_iznos_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_iznos_bez_popusta"))
                _rs_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(_i).Item("rs_pdv"))

                ' The amounts are rounded to two places before formatting, matching what
                ' Recalculate_STAVKE stores.
                __rs_iznos = Math.Round(__rs_iznos, 2)
                __rs_iznos_bez_popusta = Math.Round(__rs_iznos_bez_popusta, 2)
                _rs_pdv = Math.Round(_rs_pdv, 2)

                _ret = _ret & "  ---- Artikal: " & _artikal_naziv & "  Popust: " & _popust.ToString("####,##0.00") & "  Cijena bez popusta: " & _cijena_bez_popusta.ToString("####,##0.00") & "  Cijena: " & _cijena.ToString("####,##0.00") & "  PDV postotak: " & _gpdv_postotak.ToString("####,##0.00") & vbNewLine

                _ret = _ret & "         Kol: " & _kolicina.ToString("####,##0.00") & "  Iznos bez popusta: " & __rs_iznos_bez_popusta.ToString("####,##0.00") & "  PDV: " & _rs_pdv.ToString("####,##0.00") & "  Iznos: " & __rs_iznos.ToString("####,##0.00") & vbNewLine

            Next
            Return _ret

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return ex.ToString


        End Try


    End Function
    ''' <summary>
    ''' A one-line form of the long string. It drops discount, payment, return fee, VAT,
    ''' before-discount amount and card fields, and lists no items. It keeps ID, number, dates,
    ''' register, employee, total, company, customer and the three payment parts.
    ''' </summary>
    Public Function Get_RacunDebugDescriptionString_SHORT() As String
        Try

            Dim _ret As String = ""

            _ret = "* Račun ID: " & CStr(Me.ID) & "   "
            _ret = _ret & "Broj: " & Me.BrojFull & "   "

            _ret = _ret & "Nadnevak: " & CStr(Me.Racun_Dan) & "   "
            _ret = _ret & "Vrijeme: " & CStr(Me.Racun_Vrijeme) & "   "

            If Me.Kasa_ID <> -1 Then
                _ret = _ret & "Kasa: " & Me.Kasa_Name & "   "
            End If

            If Me.Djelatnik_ID <> -1 Then
                _ret = _ret & "Djelatnik: " & Me.Djelatnik_Name & "   "
            End If


            _ret = _ret & "Ukupno: " & Me.Total_Ukupno.ToString("####,##0.00") & "   "

            If Me.Tvrtka_ID <> -1 Then
                _ret = _ret & "Tvrtka: " & Me.Tvrtka_Name & "   "
            End If
            If Me.Narucitelj_ID <> -1 Then
                _ret = _ret & "Naručitelj: " & Me.Narucitelj_Name & "   "
            End If

            If Me.np_1_Name <> "" Then
                _ret = _ret & "Plaćanje 1: " & Me.np_1_Name & "   "
                _ret = _ret & "Total 1: " & Me.np_1_TOTAL.ToString("####,##0.00") & "   "
            End If

            If Me.np_2_Name <> "" Then
                _ret = _ret & "Plaćanje 2: " & Me.np_2_Name & "   "
                _ret = _ret & "Total 2: " & Me.np_2_TOTAL.ToString("####,##0.00") & "   "
            End If

            If Me.np_3_Name <> "" Then
                _ret = _ret & "Plaćanje 3: " & Me.np_3_Name & "   "
                _ret = _ret & "Total 3: " & Me.np_3_TOTAL.ToString("####,##0.00") & "   "
            End If

            _ret = _ret.Trim

            Return _ret

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return ex.ToString
        End Try


    End Function

#Region "RECALCULATE DATA"

    ''' <summary>
    ''' Sums the four item columns over the rows the view shows, then derives the tax base and
    ''' discount. For example, items totalling 125.00 with 25.00 VAT and no return fee give a tax
    ''' base of 100.00.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Try


            Dim _i As Integer
            Dim _count As Integer


            ' Totals are reset first, so repeated calls do not add up. Any exception is shown,
            ' since the totals then hold only what was summed up to that point.
            Me.Total_Povratna_Naknada = 0
            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_Osnovica = 0
            Me.Total_Ukupno = 0

            ' With no view, the loop is skipped and all totals and Popust end at 0.
            If Me.StavkeRacunaDView IsNot Nothing Then
                _count = Me.StavkeRacunaDView.Count
                For _i = 0 To _count - 1

                    ' rs_tot_pov_naknada is the per-item total that Recalculate_STAVKE writes. The
                    ' stored rs_pov_naknada is a per-unit value and must not be summed here.
                    Me.Total_Povratna_Naknada += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDView.Item(_i)("rs_tot_pov_naknada"))

                    Me.Total_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDView.Item(_i)("rs_iznos_bez_popusta"))
                    Me.Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDView.Item(_i)("rs_pdv"))

                    Me.Total_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeRacunaDView.Item(_i)("rs_iznos"))
                Next
            End If


            ' Uses the sums before they are rounded, then rounds the base on its own.
            Me.Total_Osnovica = Me.Total_Ukupno - Me.Total_Povratna_Naknada - Me.Total_PDV
            Me.Total_Osnovica = Math.Round(Me.Total_Osnovica, 2)

            ' A zero before-discount total (including an empty view) would divide by zero, so the
            ' discount is set to 0 instead.
            If Me.Total_Bez_Popusta <> 0.0 Then
                Me.Popust = 100.0 - (100.0 * Me.Total_Ukupno / Me.Total_Bez_Popusta)
            Else
                Me.Popust = 0

            End If

            ' Rounding happens only after Popust has been derived from the unrounded sums. The
            ' second rounding of Total_Osnovica changes nothing.
            Me.Total_Povratna_Naknada = Math.Round(Me.Total_Povratna_Naknada, 2)
            Me.Popust = Math.Round(Me.Popust, 2)
            Me.Total_Bez_Popusta = Math.Round(Me.Total_Bez_Popusta, 2)
            Me.Total_PDV = Math.Round(Me.Total_PDV, 2)
            Me.Total_Ukupno = Math.Round(Me.Total_Ukupno, 2)
            Me.Total_Osnovica = Math.Round(Me.Total_Osnovica, 2)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes each visible item's amounts, VAT and discount from price, quantity, return fee
    ''' and VAT rate, writing back through the view. Exceptions, including a missing view, are
    ''' shown in a message box.
    ''' </summary>
    Public Sub Recalculate_STAVKE()

        Dim _i As Integer
        Dim _count As Integer

        Dim _rs_cijena_bez_popusta As Double
        Dim _rs_popust As Double
        Dim _rs_cijena As Double
        Dim _rs_tot_pov_naknada As Double
        Dim _rs_iznos_bez_popusta As Double
        Dim _rs_iznos As Double
        Dim _rs_pdv As Double
        Dim _rs_pov_naknada As Double
        Dim _rs_kolicina As Double
        Dim _rs_gpdv_postotak As Double

        Try
            ' Count follows the view's filter, so only the visible rows are recalculated.
            _count = StavkeRacunaDView.Count

            For _i = 0 To _count - 1

                ' An item without a VAT group is treated as 0 %, which makes its rs_pdv 0.
                ' gpdv_postotak is read only when rs_gpdv_id_fk is set.
                If StavkeRacunaDView(_i)("rs_gpdv_id_fk") Is DBNull.Value Then
                    _rs_gpdv_postotak = 0
                Else
                    _rs_gpdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDView.Item(_i)("gpdv_postotak"))
                End If

                _rs_gpdv_postotak = Math.Round(_rs_gpdv_postotak, 2)

                _rs_cijena_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDView.Item(_i)("rs_cijena_bez_popusta"))
                _rs_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDView.Item(_i)("rs_cijena"))
                _rs_pov_naknada = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDView.Item(_i)("rs_pov_naknada"))
                _rs_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDView.Item(_i)("rs_kolicina"))
                ' Quantity is rounded to four decimals before it multiplies the prices and the
                ' return fee.
                _rs_kolicina = Math.Round(_rs_kolicina, 4)

                ' The per-unit return fee times quantity gives the item's total return fee. For
                ' example, 0.50 × 2 = 1.00.
                _rs_tot_pov_naknada = _rs_pov_naknada * _rs_kolicina
                _rs_tot_pov_naknada = Math.Round(_rs_tot_pov_naknada, 2)

                _rs_iznos_bez_popusta = _rs_cijena_bez_popusta * _rs_kolicina
                _rs_iznos_bez_popusta = Math.Round(_rs_iznos_bez_popusta, 2)
                _rs_iznos = _rs_cijena * _rs_kolicina
                _rs_iznos = Math.Round(_rs_iznos, 2)

                ' Amounts already include VAT, so VAT is taken out of the gross amount after
                ' removing the return fee. For example, price 10.00 and quantity 2 give 20.00,
                ' less 1.00 fee leaves 19.00, and at 25 % that is 19 × 25 / 125 = 3.80.
                _rs_pdv = ((_rs_iznos - _rs_tot_pov_naknada) * _rs_gpdv_postotak) / (100 + _rs_gpdv_postotak)
                _rs_pdv = Math.Round(_rs_pdv, 2)

                ' The discount comes from the ratio of the two unit prices: 10.00 before discount
                ' and 8.00 after gives 20 %. A zero before-discount price gives 0 to avoid
                ' dividing by zero.
                If _rs_cijena_bez_popusta <> 0.0 Then
                    _rs_popust = 100.0 - (100.0 * _rs_cijena / _rs_cijena_bez_popusta)
                    _rs_popust = Math.Round(_rs_popust, 2)
                Else
                    _rs_popust = 0.0
                End If

                ' Writes go through the DataRowView into the view's underlying rows. The
                ' Math.Round calls here do not change the already-rounded values.
                StavkeRacunaDView.Item(_i)("rs_iznos_bez_popusta") = Math.Round(_rs_iznos_bez_popusta, 2)
                StavkeRacunaDView.Item(_i)("rs_iznos") = Math.Round(_rs_iznos, 2)
                StavkeRacunaDView.Item(_i)("rs_pdv") = Math.Round(_rs_pdv, 2)
                StavkeRacunaDView.Item(_i)("rs_tot_pov_naknada") = Math.Round(_rs_tot_pov_naknada, 2)
                StavkeRacunaDView.Item(_i)("rs_popust") = Math.Round(_rs_popust, 2)
            Next


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

#End Region

End Class
