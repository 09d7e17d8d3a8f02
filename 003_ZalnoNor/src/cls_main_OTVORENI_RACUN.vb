''' <summary>
''' One open bill: header fields for waiter, table, payments, company and customer, with its items
''' in Stavke_DTable. Methods read and write items through Stavke_DView, the table's DefaultView, so
''' any sort or filter set on it applies everywhere. Row amounts are tax-inclusive and rounded to 2
''' places.
''' </summary>
Public Class cls_main_OTVORENI_RACUN

#Region "ROOT"

    ''' <summary>
    ''' Starts at -1 and is written into wkss_id_pk of every row added from a quote or from the
    ''' catalogue. The value is taken at the moment each row is added, so rows added before ID is
    ''' set keep -1. Get_COPY carries it over to the copy.
    ''' </summary>
    Public ID As Integer = -1
    ''' <summary>
    ''' Starts at DateTime.MinValue. Of the three dates, it is the only one Get_COPY carries over.
    ''' </summary>
    Public Vrijeme As DateTime = DateTime.MinValue
    Public Nadnevak_Dospijece As DateTime = DateTime.MinValue
    Public Nadnevak_Isporuka As DateTime = DateTime.MinValue
    Public Is_Used As Boolean = False

    Public Konobar_Predhodni_ID As Integer = -1
    ''' <summary>
    ''' Integer ids here start at -1, while Stol_Number below starts at 0.
    ''' </summary>
    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""
    Public Konobar_Oznaka As String = ""
    Public Konobar_Status As String = ""
    Public Konobar_OIB As String = ""

    Public Stol_ID As Integer = -1
    Public Stol_Number As Integer = 0
    Public Stol_Name As String = ""

    ''' <summary>
    ''' Napomena has no initializer, so a new bill holds Nothing here, unlike the other text fields.
    ''' </summary>
    Public Napomena As String
    ''' <summary>
    ''' Written only by Recalculate_TOTALS_BY_ARTIKLI, as the whole-bill discount percentage. It is
    ''' left unrounded and goes negative when selling prices exceed the undiscounted ones.
    ''' </summary>
    Public Popust As Double = 0
    ''' <summary>
    ''' Written only by Recalculate_TOTALS; the POPUSTI methods leave it as it was.
    ''' </summary>
    Public Total_Popust_Postotak As Double = 0
    ''' <summary>
    ''' Sum of wkss_iznos_bez_popusta over the rows visible in Stavke_DView, rounded to 2 places
    ''' after summing.
    ''' </summary>
    Public Total_Bez_Popusta As Double = 0
    Public Total_PDV As Double = 0
    Public Total_PNP As Double = 0
    ''' <summary>
    ''' Derived as Total_Ukupno - Total_PDV - Total_PNP, never summed from rows, so it takes up
    ''' every rounding difference.
    ''' </summary>
    Public Total_Osnovica As Double = 0
    ''' <summary>
    ''' Has no initializer, but as a Double it still starts at 0, the same as the totals above.
    ''' </summary>
    Public Total_Ukupno As Double

    ''' <summary>
    ''' Holds the bill's items. The constructor fills it with an empty table, and every wkss_, ar_,
    ''' gpdv_, gpnp_ and mi_ column name used below must exist in it, or Item throws.
    ''' Check_Artikal_At_Index_To_Delete_ANDROID indexes its Rows directly rather than through the
    ''' view.
    ''' </summary>
    Public Stavke_DTable As System.Data.DataTable
    ''' <summary>
    ''' Within this class it is only ever assigned the DefaultView of Stavke_DTable. Whoever
    ''' replaces the table must also reassign this view, as Get_COPY does, or reads and writes go to
    ''' the old table.
    ''' </summary>
    Public Stavke_DView As DataView

    ''' <summary>
    ''' Payment fields are copied nowhere by Get_COPY and are read by no method here.
    ''' </summary>
    Public Racun_Placanje_ID As Integer = -1
    Public Racun_Placanje_Name As String = ""
    Public Racun_Placanje_MainCategory_ID As Integer = -1
    Public Racun_Placanje_1_ID As Integer = -1
    Public Racun_Placanje_1_Name As String = ""
    ''' <summary>
    ''' The six Set_Popust_..._SVI_ARTIKLI and _SAMO_NENARUCENI_ARTIKLI methods overwrite this with
    ''' Total_Ukupno after recalculating. Recalculate_TOTALS and the add methods leave it alone.
    ''' </summary>
    Public Racun_Placanje_1_IZNOS As Double = 0

    Public Racun_Placanje_2_ID As Integer = -1
    Public Racun_Placanje_2_Name As String = ""
    Public Racun_Placanje_2_IZNOS As Double = 0

    Public Racun_Placanje_3_ID As Integer = -1
    Public Racun_Placanje_3_Name As String = ""
    Public Racun_Placanje_3_IZNOS As Double = 0

    Public Racun_Tvrtka_ID As Integer = -1
    Public Racun_Tvrtka_Name As String = ""
    Public Racun_Tvrtka_Address_Name As String = ""
    Public Racun_Tvrtka_Address_Number As String = ""
    Public Racun_Tvrtka_Mjesto_Name As String = ""
    Public Racun_Tvrtka_Mjesto_PostanskiBroj As String = ""
    Public Racun_Tvrtka_Drzava As String = ""
    Public Racun_Tvrtka_MB As String = ""
    Public Racun_Tvrtka_OIB As String = ""
    Public Racun_Tvrtka_PorezniBroj As String = ""
    Public Racun_Tvrtka_Sifra As String = ""
    Public Racun_Tvrtka_Email As String = ""
    Public Racun_Tvrtka_Kontakt_Osoba As String = ""

    Public Racun_Narucitelj_ID As Integer = -1
    Public Racun_Narucitelj_Name As String = ""
    Public Racun_Narucitelj_Adresa As String = ""
    Public Racun_Narucitelj_Mjesto As String = ""
    Public Racun_Narucitelj_Napomena As String = ""
    Public Racun_Narucitelj_OIB As String = ""

    ''' <summary>
    ''' Scratch values for the per-row discount helpers. Each helper sets every value it reads
    ''' before using it.
    ''' </summary>
    Private var_pdv_postotak As Double
    Private var_pnp_postotak As Double
    Private var_cijena_artikla_bez_popusta As Double
    Private var_cijena_artikla As Double
    Private var_kolicina As Double
    Private var_popust As Double
    Private var_iznos_bez_popusta As Double
    Private var_iznos As Double
    Private var_pdv_iznos As Double
    Private var_pnp_iznos As Double

    ''' <summary>
    ''' If building the empty item table fails, the exception is swallowed and Stavke_DTable and
    ''' Stavke_DView stay Nothing. Only the totals methods check for that.
    ''' </summary>
    Public Sub New()

        ' Any failure here, including a Nothing return from the table builder (which throws at
        ' DefaultView), is swallowed.
        Try

            ' The row methods below read and write this table's columns by name, so it must
            ' already have the full schema with no rows.
            Me.Stavke_DTable = mod_datatables_empty_Get_RACUN_OTVORENI_STAVKE()
            ' DefaultView is bound to the table. A Sort or RowFilter set on it changes which rows,
            ' and in what order, every method below sees.
            Me.Stavke_DView = Me.Stavke_DTable.DefaultView

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sums the rows visible through Stavke_DView, so a filter on the view changes the totals.
    ''' Totals are zeroed first, and an exception is swallowed, leaving whatever was summed so far.
    ''' The bill discount goes into Total_Popust_Postotak.
    ''' </summary>
    Public Sub Recalculate_TOTALS()

        Try

            ' Zeroing first stops repeated calls from accumulating. Popust is not reset here, only
            ' in Recalculate_TOTALS_BY_ARTIKLI.
            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_PNP = 0
            Me.Total_Osnovica = 0
            Me.Total_Ukupno = 0

            ' With no view, for example after the constructor failed, the totals stay 0 and the
            ' discount percentage falls to the zero branch below.
            If Me.Stavke_DView IsNot Nothing Then
                Dim i As Integer
                ' Indexes the view, not the table, so rows hidden by a RowFilter are left out of
                ' every total.
                For i = 0 To Me.Stavke_DView.Count - 1

                    ' Each row's stored 2-place amounts are added as they are. Nothing is
                    ' recomputed from prices here, so call Recalculate_STAVKE first if the rows
                    ' may be stale.
                    Me.Total_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_iznos_bez_popusta"))
                    Me.Total_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_pnp"))
                    Me.Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_pdv"))

                    Me.Total_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_iznos"))
                Next i

            End If

            ' Rounding after summing only removes floating-point noise from adding 2-place values.
            ' For example, 0.10 + 0.20 sums to 0.30000000000000004 and rounds to 0.30.
            Me.Total_Bez_Popusta = mod_public_ROUND_DOUBLE(Me.Total_Bez_Popusta, 2)
            Me.Total_PNP = mod_public_ROUND_DOUBLE(Me.Total_PNP, 2)
            Me.Total_PDV = mod_public_ROUND_DOUBLE(Me.Total_PDV, 2)
            Me.Total_Ukupno = mod_public_ROUND_DOUBLE(Me.Total_Ukupno, 2)

            ' The base is derived from the already rounded totals, so it absorbs every rounding
            ' difference and Ukupno equals Osnovica + PDV + PNP exactly. Continuing the example:
            ' 12.50 - 2.44 - 0.29 = 9.77.
            Me.Total_Osnovica = Me.Total_Ukupno - Me.Total_PDV - Me.Total_PNP
            Me.Total_Osnovica = mod_public_ROUND_DOUBLE(Me.Total_Osnovica, 2)

            ' A negative result is possible: 50.00 before discount and 55.00 after gives -10.
            If Me.Total_Bez_Popusta <> 0 Then
                ' Discount percentage over the whole bill, left unrounded. 50.00 before and 45.00
                ' after discount gives 10. A zero undiscounted total yields 0 instead of dividing
                ' by zero.
                Me.Total_Popust_Postotak = 100 - (100 * Me.Total_Ukupno / Me.Total_Bez_Popusta)
            Else
                Me.Total_Popust_Postotak = 0
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds every row's amounts from its stored prices and quantity. wkss_popust and the prices
    ''' themselves are left untouched.
    ''' </summary>
    Public Sub Recalculate_STAVKE()

        Try

            Dim i As Integer
            ' The count is taken once before the loop. The loop edits values but adds or removes
            ' no rows, so the bound stays valid. A Nothing view throws here and the Catch swallows
            ' it with no rows changed.
            Dim total_count As Integer = Me.Stavke_DView.Count

            Dim ar_pdv_postotak As Double
            Dim ar_pnp_postotak As Double

            Dim ar_kolicina As Double
            Dim ar_cijena_bez_popusta As Double
            Dim ar_cijena As Double

            Dim ar_iznos_bez_popusta As Double
            Dim ar_iznos As Double
            Dim ar_iznos_pdv As Double
            Dim ar_iznos_pnp As Double

            ' Header totals are not touched. Call Recalculate_TOTALS or
            ' Recalculate_TOTALS_BY_ARTIKLI afterwards to bring them in line. An exception partway
            ' through leaves earlier rows rebuilt and later rows as they were.
            For i = 0 To total_count - 1

                ' The tax id decides whether the row is taxed. A DBNull id means 0% whatever the
                ' gpdv or gpnp percentage column holds.
                If Me.Stavke_DView(i).Item("wkss_pdv_id_fk") Is DBNull.Value Then
                    ar_pdv_postotak = 0
                Else
                    ' gpdv_postotak is the copy of the rate stored on the row when it was added,
                    ' not a fresh lookup. A changed rate elsewhere does not reach existing rows.
                    ar_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("gpdv_postotak"))
                End If

                If Me.Stavke_DView(i).Item("wkss_pnp_id_fk") Is DBNull.Value Then
                    ar_pnp_postotak = 0
                Else
                    ar_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("gpnp_postotak"))
                End If

                ' Both prices are taken as stored, and the discount percentage plays no part here.
                ' Whatever price pair the discount methods left is multiplied out again.
                ar_cijena_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_cijena_bez_popusta"))
                ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_cijena"))

                ar_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_kolicina"))
                ' Quantity is rounded to 4 places for this calculation only; wkss_kolicina itself
                ' is not rewritten.
                ar_kolicina = mod_public_ROUND_DOUBLE(ar_kolicina, 4)

                ' Each amount is rounded on its own. With 2.50 at quantity 3, both amounts come
                ' out 7.50 when the two prices are equal.
                ar_iznos_bez_popusta = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta * ar_kolicina, 2)
                ar_iznos = mod_public_ROUND_DOUBLE(ar_cijena * ar_kolicina, 2)
                ' Prices are tax-inclusive, so VAT and excise are carved out of the gross amount
                ' over (100 + VAT% + excise%). With 12.50, VAT 25 and excise 3: 12.50*25/128 =
                ' 2.44 and 12.50*3/128 = 0.29.
                ar_iznos_pdv = mod_public_ROUND_DOUBLE(ar_iznos * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak), 2)
                ar_iznos_pnp = mod_public_ROUND_DOUBLE(ar_iznos * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak), 2)

                ' Values are already rounded, so rounding again only fixes their Double form. The
                ' four writes go straight into the underlying rows through the view.
                Me.Stavke_DView(i).Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta, 2)
                Me.Stavke_DView(i).Item("wkss_iznos") = mod_public_ROUND_DOUBLE(ar_iznos, 2)
                Me.Stavke_DView(i).Item("wkss_pdv") = mod_public_ROUND_DOUBLE(ar_iznos_pdv, 2)
                Me.Stavke_DView(i).Item("wkss_pnp") = mod_public_ROUND_DOUBLE(ar_iznos_pnp, 2)

            Next i

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The copy carries waiter, table, note and totals only. Previous waiter, payments, company,
    ''' customer, dates, Is_Used and both discount fields keep their defaults.
    ''' </summary>
    Public Function Get_COPY() As cls_main_OTVORENI_RACUN

        ' New runs the constructor, which builds an empty item table that is replaced below.
        Dim new_cls As New cls_main_OTVORENI_RACUN

        new_cls.Vrijeme = Me.Vrijeme

        ' The copy keeps this bill's ID, so both objects refer to the same bill id.
        new_cls.ID = Me.ID

        new_cls.Konobar_ID = Me.Konobar_ID
        new_cls.Konobar_Name = Me.Konobar_Name
        new_cls.Konobar_OIB = Me.Konobar_OIB
        new_cls.Konobar_Oznaka = Me.Konobar_Oznaka
        new_cls.Konobar_Status = Me.Konobar_Status

        new_cls.Stol_ID = Me.Stol_ID
        new_cls.Stol_Number = Me.Stol_Number
        new_cls.Stol_Name = Me.Stol_Name

        new_cls.Napomena = Me.Napomena

        ' Totals are copied as they stand, not recomputed from the copied rows. They match the
        ' copied rows only if they were last calculated over the same visible rows.
        new_cls.Total_Bez_Popusta = Me.Total_Bez_Popusta
        new_cls.Total_PDV = Me.Total_PDV
        new_cls.Total_PNP = Me.Total_PNP
        new_cls.Total_Osnovica = Me.Total_Osnovica
        new_cls.Total_Ukupno = Me.Total_Ukupno

        ' ToTable builds a new table from the rows visible in the view, in the view's sort order,
        ' so edits to the copy's items never reach this bill.
        new_cls.Stavke_DTable = Me.Stavke_DView.ToTable.Copy
        ' The new DefaultView has no Sort or RowFilter even if this bill's view had one. The rows
        ' arrive already in this view's order.
        new_cls.Stavke_DView = new_cls.Stavke_DTable.DefaultView

        Return new_cls

    End Function

#End Region

#Region "STAVKE"

    ''' <summary>
    ''' Clone copies the schema without rows, and ToTable applies the view's filter and sort. Any
    ''' value other than NARUCENE or NENARUCENE returns every visible row.
    ''' </summary>
    Public Function Get_STAVKE(ByVal inEnum_STAVKE_OTVORENOG_RACUNA As Enum_STAVKE_OTVORENOG_RACUNA) As DataTable
        ' Clone gives an empty table with the same columns, so the result has the full bill schema
        ' even when no rows qualify.
        Dim DT As DataTable = Me.Stavke_DTable.Clone
        ' ToTable snapshots the view, so the rows imported below are copies. Editing the returned
        ' table never changes this bill.
        Dim tmpDT As DataTable = Me.Stavke_DView.ToTable
        Dim isNaruceno As Boolean
        For Each DR As DataRow In tmpDT.Rows

            ' The flag is read for every row whatever the filter value, so wkss_nar_naruceno must
            ' exist even when all rows are requested.
            isNaruceno = mod_convert_data_DB_To_APP_Get_BOOLEAN(DR.Item("wkss_nar_naruceno"))

            Select Case inEnum_STAVKE_OTVORENOG_RACUNA

                Case Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE
                    If isNaruceno Then
                        ' ImportRow copies the row's values, and its row state, into the result
                        ' table.
                        DT.ImportRow(DR)
                    End If
                Case Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE
                    If Not isNaruceno Then
                        DT.ImportRow(DR)
                    End If
                Case Else
                    DT.ImportRow(DR)

            End Select

        Next
        ' An empty view gives an empty table with the schema, never Nothing.
        Return DT
    End Function

    ''' <summary>
    ''' Counts through Stavke_DView with the same rules as Get_STAVKE, so the count always matches
    ''' the returned table.
    ''' </summary>
    Public Function Get_STAVKE_COUNT(ByVal inEnum_STAVKE_OTVORENOG_RACUNA As Enum_STAVKE_OTVORENOG_RACUNA) As Integer

        Dim cnt As Integer = 0
        Dim isNaruceno As Boolean
        ' Walks the live view without copying, so a RowFilter or Sort on Stavke_DView applies here
        ' just as it does for Get_STAVKE.
        For Each DR As DataRowView In Me.Stavke_DView

            isNaruceno = mod_convert_data_DB_To_APP_Get_BOOLEAN(DR.Item("wkss_nar_naruceno"))

            Select Case inEnum_STAVKE_OTVORENOG_RACUNA

                Case Enum_STAVKE_OTVORENOG_RACUNA.NARUCENE
                    If isNaruceno Then
                        cnt += 1
                    End If
                Case Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE
                    If Not isNaruceno Then
                        cnt += 1
                    End If
                Case Else
                    cnt += 1

            End Select

        Next

        ' An empty view gives 0.
        Return cnt

    End Function

    ''' <summary>
    ''' Copies the quote's prices, discount and amounts as they stand, without recalculating them.
    ''' Course fields always start empty.
    ''' </summary>
    Public Sub Add_Stavka_From_PUNUDA(ByVal inRowView As DataRowView)

        ' inRowView must expose the pns_ columns and the ar_, gpdv_ and gpnp_ columns read below.
        ' AddNew gives a row in edit state that shows in the view but is not yet part of the
        ' table.
        Dim new_rowView As DataRowView = Me.Stavke_DView.AddNew

        ' The row is stamped with the bill's ID as it stands now.
        new_rowView.Item("wkss_id_pk") = Me.ID
        ' Quote rows store 0 here, while catalogue and mobile rows store DBNull.
        new_rowView.Item("wkss_wks_id_fk") = 0
        new_rowView.Item("wkss_artikal_id_fk") = inRowView.Item("pns_artikal_id_fk")
        new_rowView.Item("wkss_pdv_id_fk") = inRowView.Item("pns_gpdv_id_fk")
        new_rowView.Item("wkss_pnp_id_fk") = inRowView.Item("pns_gpnp_id_fk")
        ' The quote's discount is copied as it was stored, not derived from the two prices below,
        ' so it reflects whatever the quote held.
        new_rowView.Item("wkss_popust") = inRowView.Item("pns_popust")
        new_rowView.Item("wkss_cijena_bez_popusta") = inRowView.Item("pns_cijena_bez_popusta")
        new_rowView.Item("wkss_cijena") = inRowView.Item("pns_cijena")
        ' Tax amounts come from the quote as they are. A later Recalculate_STAVKE recomputes them
        ' from this row's own prices and rates.
        new_rowView.Item("wkss_pdv") = inRowView.Item("pns_pdv")
        new_rowView.Item("wkss_pnp") = inRowView.Item("pns_pnp")
        new_rowView.Item("wkss_iznos_bez_popusta") = inRowView.Item("pns_iznos_bez_popusta")
        new_rowView.Item("wkss_iznos") = inRowView.Item("pns_iznos")

        ' The row starts unordered with no order id or times. Set_Stavke_NENARUCENE_TO_NARUCENE
        ' and Set_Stavke_NARUDZBA_ID fill these later.
        new_rowView.Item("wkss_nar_ns_id_pk") = DBNull.Value
        new_rowView.Item("wkss_nar_naruceno") = False
        new_rowView.Item("wkss_nar_status") = DBNull.Value
        new_rowView.Item("wkss_nar_napomena") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_izdavanja") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_spremnosti") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_dostave") = DBNull.Value

        new_rowView.Item("wkss_nar_slijed_priority") = DBNull.Value
        new_rowView.Item("wkss_nar_slijed_name") = DBNull.Value
        new_rowView.Item("wkss_nar_slijed_oznaka") = DBNull.Value

        new_rowView.Item("ar_sifra") = inRowView.Item("ar_sifra")
        ' The quote's rows carry no barcode, so it is taken from the article list.
        Dim ar_row As DataRow = modKonobar_Get_ARTIKAL_BySifra_Row(mod_convert_data_DB_To_APP_Get_INTEGER(inRowView.Item("ar_sifra")))
        ' If the lookup returns Nothing, ar_barcode keeps its column default and the row is still
        ' added.
        If ar_row IsNot Nothing Then new_rowView.Item("ar_barcode") = ar_row.Item("ar_barcode")
        new_rowView.Item("ar_kpd_sifra") = inRowView.Item("ar_kpd_sifra")
        new_rowView.Item("ar_naziv") = inRowView.Item("ar_naziv")
        new_rowView.Item("ar_jmj") = inRowView.Item("ar_jmj")
        ' All three level-price copies on the row carry the quote price, not the catalogue's level
        ' prices.
        new_rowView.Item("ar_cijena") = inRowView.Item("pns_cijena")
        new_rowView.Item("ar_cijena_popust") = inRowView.Item("pns_cijena")
        new_rowView.Item("ar_cijena_popust_2") = inRowView.Item("pns_cijena")
        new_rowView.Item("ar_cijena_popust_3") = inRowView.Item("pns_cijena")
        ' Quote rows get no issue place, unlike catalogue rows, which copy ar_mjesto_izdavanja_fk.
        new_rowView.Item("ar_mjesto_izdavanja_fk") = DBNull.Value

        ' The rate copies let Recalculate_STAVKE and the discount helpers compute tax later. They
        ' use these rates only when wkss_pdv_id_fk or wkss_pnp_id_fk, set above from the quote, is
        ' not DBNull.
        new_rowView.Item("gpdv_postotak") = inRowView.Item("gpdv_postotak")
        new_rowView.Item("gpdv_type") = inRowView.Item("gpdv_type")
        new_rowView.Item("gpdv_text_porezne_obveze") = inRowView.Item("gpdv_text_porezne_obveze")
        new_rowView.Item("gpnp_postotak") = inRowView.Item("gpnp_postotak")
        new_rowView.Item("gpnp_name") = inRowView.Item("gpnp_name")
        new_rowView.Item("gpdv_name") = inRowView.Item("gpdv_name")

        new_rowView.Item("mi_oznaka") = DBNull.Value

        new_rowView.Item("ar_kpd_sifra") = inRowView.Item("ar_kpd_sifra")

        ' The quote quantity is stored without rounding, unlike mobile rows.
        new_rowView.Item("wkss_kolicina") = inRowView.Item("pns_kolicina")

        ' EndEdit commits the pending row from AddNew into Stavke_DTable; an exception before it
        ' leaves the row uncommitted.
        new_rowView.EndEdit()

    End Sub

    ''' <summary>
    ''' Builds a row from a catalogue DataRow at a given quantity and selling price, with the
    ''' discount measured against the catalogue main price. ar_cijena 10.00 and newCijena 8.00 give
    ''' 20, and a newCijena above the main price gives a negative discount.
    ''' Add_Stavka_From_ARTIKAL_ULTRAGRIDROW repeats this calculation, so the two must change
    ''' together.
    ''' </summary>
    Public Sub Add_Stavka_From_ARTIKAL_DATAROW(ByVal article_row As DataRow, ByVal newKolicina As Double, ByVal newCijena As Double)

        Dim naziv_artikla As String = mod_convert_data_DB_To_APP_Get_TEXT(article_row.Item("ar_naziv"))
        Dim ar_pdv_postotak As Double
        Dim ar_pnp_postotak As Double

        ' The rate is used only when the article has a tax id, matching the test
        ' Recalculate_STAVKE makes on wkss_pdv_id_fk later.
        If article_row.Item("ar_pdv_fk") Is DBNull.Value Then
            ar_pdv_postotak = 0
        Else
            ar_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Item("gpdv_postotak"))
        End If

        If article_row.Item("ar_pnp_fk") Is DBNull.Value Then
            ar_pnp_postotak = 0
        Else
            ar_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Item("gpnp_postotak"))
        End If

        ' The undiscounted base is always the catalogue main price, whichever price level
        ' newCijena came from.
        Dim ar_cijena_bez_popusta As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Item("ar_cijena"))
        ' The selling price is rounded before anything uses it, so 7.999 becomes 8.00 for the
        ' discount, the amounts and the stored value alike.
        Dim ar_cijena As Double = mod_public_ROUND_DOUBLE(newCijena, 2)

        Dim ar_popust As Double
        ' A zero catalogue price gives discount 0 instead of dividing by zero.
        If ar_cijena_bez_popusta <> 0 Then
            ' Left unrounded here and rounded only when stored below, so 10.00 and 8.00 store
            ' exactly 20.
            ar_popust = 100 - (100 * ar_cijena / ar_cijena_bez_popusta)
        Else
            ar_popust = 0
        End If

        ' Quantity is used and stored as given with no rounding; only the money amounts are
        ' rounded to 2 places.
        Dim ar_iznos_bez_popusta As Double = ar_cijena_bez_popusta * newKolicina
        Dim ar_iznos As Double = ar_cijena * newKolicina

        ' With 8.00 at quantity 2 and VAT 25 with no excise, the gross is 16.00 and VAT is
        ' 16.00*25/125 = 3.20. Rounding happens after the division, not before.
        Dim ar_iznos_pdv As Double = ar_iznos * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
        ar_iznos_pdv = mod_public_ROUND_DOUBLE(ar_iznos_pdv, 2)

        Dim ar_iznos_pnp As Double = ar_iznos * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
        ar_iznos_pnp = mod_public_ROUND_DOUBLE(ar_iznos_pnp, 2)

        ' A new row in edit state; it joins Stavke_DTable only at EndEdit below.
        Dim new_rowView As DataRowView = Me.Stavke_DView.AddNew

        new_rowView.Item("wkss_id_pk") = Me.ID
        new_rowView.Item("wkss_wks_id_fk") = DBNull.Value
        new_rowView.Item("wkss_artikal_id_fk") = article_row.Item("ar_id_pk")
        ' The tax ids are copied as they are, DBNull included, so later recalculation reaches the
        ' same taxed or untaxed decision as here.
        new_rowView.Item("wkss_pdv_id_fk") = article_row.Item("ar_pdv_fk")
        new_rowView.Item("wkss_pnp_id_fk") = article_row.Item("ar_pnp_fk")
        new_rowView.Item("wkss_popust") = mod_public_ROUND_DOUBLE(ar_popust, 2)
        new_rowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta, 2)
        new_rowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(ar_cijena, 2)
        new_rowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(ar_iznos_pdv, 2)
        new_rowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(ar_iznos_pnp, 2)
        new_rowView.Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta, 2)
        new_rowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(ar_iznos, 2)

        ' Catalogue rows also start unordered, with no order id, status, note or times.
        new_rowView.Item("wkss_nar_ns_id_pk") = DBNull.Value
        new_rowView.Item("wkss_nar_naruceno") = False
        new_rowView.Item("wkss_nar_status") = DBNull.Value
        new_rowView.Item("wkss_nar_napomena") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_izdavanja") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_spremnosti") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_dostave") = DBNull.Value

        ' var_Cur_Slijed_Priority 0 means no current course, and the course fields get DBNull. Any
        ' other value stamps the current course on the row.
        If var_Cur_Slijed_Priority = 0 Then
            new_rowView.Item("wkss_nar_slijed_priority") = DBNull.Value
            new_rowView.Item("wkss_nar_slijed_name") = DBNull.Value
            new_rowView.Item("wkss_nar_slijed_oznaka") = DBNull.Value
        Else
            ' The current course values are read at the moment of adding. Changing them later does
            ' not change rows already added.
            new_rowView.Item("wkss_nar_slijed_priority") = var_Cur_Slijed_Priority
            new_rowView.Item("wkss_nar_slijed_name") = var_Cur_Slijed_Name
            new_rowView.Item("wkss_nar_slijed_oznaka") = var_Cur_Slijed_Oznaka
        End If

        ' These ar_ columns are a snapshot of the catalogue at add time. The discount methods
        ' ignore them and look the article up again by ar_sifra.
        new_rowView.Item("ar_sifra") = article_row.Item("ar_sifra")
        new_rowView.Item("ar_barcode") = article_row.Item("ar_barcode")
        new_rowView.Item("ar_naziv") = article_row.Item("ar_naziv")
        new_rowView.Item("ar_jmj") = article_row.Item("ar_jmj")
        new_rowView.Item("ar_cijena") = article_row.Item("ar_cijena")
        new_rowView.Item("ar_cijena_popust") = article_row.Item("ar_cijena_popust")
        new_rowView.Item("ar_cijena_popust_2") = article_row.Item("ar_cijena_popust_2")
        new_rowView.Item("ar_cijena_popust_3") = article_row.Item("ar_cijena_popust_3")
        new_rowView.Item("ar_mjesto_izdavanja_fk") = article_row.Item("ar_mjesto_izdavanja_fk")

        ' Rate and name columns are kept on the row so later recalculation does not need the
        ' catalogue.
        new_rowView.Item("gpdv_postotak") = article_row.Item("gpdv_postotak")
        new_rowView.Item("gpdv_name") = article_row.Item("gpdv_name")
        new_rowView.Item("gpdv_name") = article_row.Item("gpdv_name")
        new_rowView.Item("gpdv_type") = article_row.Item("gpdv_type")
        new_rowView.Item("gpdv_text_porezne_obveze") = article_row.Item("gpdv_text_porezne_obveze")
        new_rowView.Item("gpnp_postotak") = article_row.Item("gpnp_postotak")
        new_rowView.Item("gpnp_name") = article_row.Item("gpnp_name")

        ' mi_oznaka is copied from the catalogue row; quote and mobile rows differ here (quote
        ' rows store DBNull).
        new_rowView.Item("mi_oznaka") = article_row.Item("mi_oznaka")

        new_rowView.Item("ar_kpd_sifra") = article_row.Item("ar_kpd_sifra")

        ' The quantity is stored exactly as passed, with no rounding.
        new_rowView.Item("wkss_kolicina") = newKolicina

        ' Commits the row into Stavke_DTable. An exception before this point leaves it pending in
        ' the view.
        new_rowView.EndEdit()

    End Sub

    ''' <summary>
    ''' Same calculation as Add_Stavka_From_ARTIKAL_DATAROW, with values read from grid cells. The
    ''' grid row must expose the same ar_, gpdv_ and gpnp_ column keys.
    ''' </summary>
    Public Sub Add_Stavka_From_ARTIKAL_ULTRAGRIDROW(ByVal article_row As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal newKolicina As Double, ByVal newCijena As Double)

        Dim naziv_artikla As String = mod_convert_data_DB_To_APP_Get_TEXT(article_row.Cells("ar_naziv").Value)
        Dim ar_pdv_postotak As Double
        Dim ar_pnp_postotak As Double

        ' Only DBNull counts as no tax id. A cell holding Nothing would go to the percentage
        ' branch.
        If article_row.Cells("ar_pdv_fk").Value Is DBNull.Value Then
            ar_pdv_postotak = 0
        Else
            ar_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("gpdv_postotak").Value)
        End If

        If article_row.Cells("ar_pnp_fk").Value Is DBNull.Value Then
            ar_pnp_postotak = 0
        Else
            ar_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("gpnp_postotak").Value)
        End If

        ' Reads the cell's Value; the discount, rounding and tax steps that follow mirror the
        ' DataRow version line for line.
        Dim ar_cijena_bez_popusta As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(article_row.Cells("ar_cijena").Value)
        Dim ar_cijena As Double = mod_public_ROUND_DOUBLE(newCijena, 2)

        Dim ar_popust As Double
        If ar_cijena_bez_popusta <> 0 Then
            ar_popust = 100 - (100 * ar_cijena / ar_cijena_bez_popusta)
        Else
            ar_popust = 0
        End If

        Dim ar_iznos_bez_popusta As Double = ar_cijena_bez_popusta * newKolicina
        Dim ar_iznos As Double = ar_cijena * newKolicina

        Dim ar_iznos_pdv As Double = ar_iznos * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
        ar_iznos_pdv = mod_public_ROUND_DOUBLE(ar_iznos_pdv, 2)

        Dim ar_iznos_pnp As Double = ar_iznos * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
        ar_iznos_pnp = mod_public_ROUND_DOUBLE(ar_iznos_pnp, 2)

        ' From here on, columns are filled the same way as in Add_Stavka_From_ARTIKAL_DATAROW.
        Dim new_rowView As DataRowView = Me.Stavke_DView.AddNew

        new_rowView.Item("wkss_id_pk") = Me.ID
        new_rowView.Item("wkss_wks_id_fk") = DBNull.Value
        new_rowView.Item("wkss_artikal_id_fk") = article_row.Cells("ar_id_pk").Value
        new_rowView.Item("wkss_pdv_id_fk") = article_row.Cells("ar_pdv_fk").Value
        new_rowView.Item("wkss_pnp_id_fk") = article_row.Cells("ar_pnp_fk").Value
        new_rowView.Item("wkss_popust") = mod_public_ROUND_DOUBLE(ar_popust, 2)
        new_rowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta, 2)
        new_rowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(ar_cijena, 2)
        new_rowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(ar_iznos_pdv, 2)
        new_rowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(ar_iznos_pnp, 2)
        new_rowView.Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta, 2)
        new_rowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(ar_iznos, 2)

        new_rowView.Item("wkss_nar_ns_id_pk") = DBNull.Value
        new_rowView.Item("wkss_nar_naruceno") = False
        new_rowView.Item("wkss_nar_status") = DBNull.Value
        new_rowView.Item("wkss_nar_napomena") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_izdavanja") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_spremnosti") = DBNull.Value
        new_rowView.Item("wkss_nar_vrijeme_dostave") = DBNull.Value

        ' Course stamping follows the same rule as the DataRow version: a priority of 0 leaves the
        ' course fields DBNull.
        If var_Cur_Slijed_Priority = 0 Then
            new_rowView.Item("wkss_nar_slijed_priority") = DBNull.Value
            new_rowView.Item("wkss_nar_slijed_name") = DBNull.Value
            new_rowView.Item("wkss_nar_slijed_oznaka") = DBNull.Value
        Else
            new_rowView.Item("wkss_nar_slijed_priority") = var_Cur_Slijed_Priority
            new_rowView.Item("wkss_nar_slijed_name") = var_Cur_Slijed_Name
            new_rowView.Item("wkss_nar_slijed_oznaka") = var_Cur_Slijed_Oznaka
        End If


        ' Every key read here must exist in the grid row's band, including ar_barcode and the
        ' three level-price columns.
        new_rowView.Item("ar_sifra") = article_row.Cells("ar_sifra").Value
        new_rowView.Item("ar_barcode") = article_row.Cells("ar_barcode").Value
        new_rowView.Item("ar_naziv") = article_row.Cells("ar_naziv").Value
        new_rowView.Item("ar_jmj") = article_row.Cells("ar_jmj").Value
        new_rowView.Item("ar_cijena") = article_row.Cells("ar_cijena").Value
        new_rowView.Item("ar_cijena_popust") = article_row.Cells("ar_cijena_popust").Value
        new_rowView.Item("ar_cijena_popust_2") = article_row.Cells("ar_cijena_popust_2").Value
        new_rowView.Item("ar_cijena_popust_3") = article_row.Cells("ar_cijena_popust_3").Value
        new_rowView.Item("ar_mjesto_izdavanja_fk") = article_row.Cells("ar_mjesto_izdavanja_fk").Value

        new_rowView.Item("gpdv_postotak") = article_row.Cells("gpdv_postotak").Value
        new_rowView.Item("gpdv_name") = article_row.Cells("gpdv_name").Value
        new_rowView.Item("gpdv_type") = article_row.Cells("gpdv_type").Value
        new_rowView.Item("gpdv_text_porezne_obveze") = article_row.Cells("gpdv_text_porezne_obveze").Value
        new_rowView.Item("gpnp_postotak") = article_row.Cells("gpnp_postotak").Value
        new_rowView.Item("gpnp_name") = article_row.Cells("gpnp_name").Value

        new_rowView.Item("mi_oznaka") = article_row.Cells("mi_oznaka").Value

        new_rowView.Item("ar_kpd_sifra") = article_row.Cells("ar_kpd_sifra").Value

        ' The quantity is stored unrounded, as in the DataRow version.
        new_rowView.Item("wkss_kolicina") = newKolicina

        new_rowView.EndEdit()

    End Sub

    ''' <summary>
    ''' Marks the visible unordered rows as ordered. Rows hidden by a RowFilter on Stavke_DView are
    ''' not touched.
    ''' </summary>
    Public Sub Set_Stavke_NENARUCENE_TO_NARUCENE()
        Dim isNaruceno As Boolean = False
        For Each DR As DataRowView In Me.Stavke_DView
            isNaruceno = mod_convert_data_DB_To_APP_Get_BOOLEAN(DR.Item("wkss_nar_naruceno"))
            ' Rows already ordered keep their original issue time; only newly ordered rows get the
            ' local clock time.
            If Not isNaruceno Then
                DR.Item("wkss_nar_naruceno") = True
                ' Now is local date and time. These writes go straight to the row, since a
                ' DataRowView outside an edit writes through.
                DR.Item("wkss_nar_vrijeme_izdavanja") = Now
            End If
        Next
    End Sub

    ''' <summary>
    ''' Assigns an order id to visible rows that have none yet. Rows hidden by the view's RowFilter
    ''' are skipped.
    ''' </summary>
    Public Sub Set_Stavke_NARUDZBA_ID(ByVal in_ID As Integer)
        Dim isOK As Boolean = False
        For Each DR As DataRowView In Me.Stavke_DView
            ' Rows without an order id (DBNull converts to -1, or 0) get in_ID; rows that already
            ' belong to an earlier order keep their id.
            isOK = mod_convert_data_DB_To_APP_Get_INTEGER(DR.Item("wkss_nar_ns_id_pk")) > 0
            If isOK = False Then
                ' If in_ID is 0 or negative, the rows still fail the > 0 test, and a later call
                ' will overwrite them again.
                DR.Item("wkss_nar_ns_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(in_ID)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds mobile-order rows at catalogue price with no note and no course. The arrays are read
    ''' only, despite ByRef.
    ''' </summary>
    Public Function Add_Stavke_From_ANDROID_SHORT(ByRef in_arrSifreArtikala() As Integer, ByRef arrKolicineArtikala() As Double) As Boolean

        Try

            ' A Nothing code array throws here; the exception is logged and False is returned
            ' before any row is added.
            Dim total As Integer = in_arrSifreArtikala.Length

            Dim i As Integer
            Dim ar_row As DataRow
            Dim ar_kolicina As Double

            Dim ar_pdv_id_fk As Integer
            Dim ar_pdv_postotak As Double
            Dim ar_pdv_name As String

            Dim ar_pnp_postotak As Double

            Dim ar_cijena_bez_popusta As Double
            Dim ar_cijena As Double

            Dim ar_iznos_bez_popusta As Double
            Dim ar_iznos As Double
            Dim ar_pdv_iznos As Double
            Dim ar_pnp_iznos As Double
            Dim ar_naziv As String

            Dim new_rowView As DataRowView

            ' in_arrSifreArtikala sets the count, so arrKolicineArtikala must be at least as long.
            ' Any exception is logged and returns False, and rows added for earlier indexes stay
            ' in the view.
            For i = 0 To total - 1

                ' If the lookup returns Nothing, the first Item call below throws, ending the loop
                ' with the rows for earlier indexes kept.
                ar_row = modKonobar_Get_ARTIKAL_BySifra_Row(in_arrSifreArtikala(i))
                ar_kolicina = arrKolicineArtikala(i)

                ar_pdv_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(ar_row.Item("ar_pdv_fk"))
                ' The VAT rate is taken from gpdv_postotak without checking ar_pdv_fk, unlike the
                ' excise rate below. wkss_pdv_id_fk still gets the article's fk, so a later
                ' Recalculate_STAVKE decides by that id.
                ar_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("gpdv_postotak"))
                ar_pdv_name = mod_convert_data_DB_To_APP_Get_TEXT(ar_row.Item("gpdv_name"))

                If ar_row.Item("ar_pnp_fk") Is DBNull.Value Then
                    ar_pnp_postotak = 0
                Else
                    ar_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("gpnp_postotak"))
                End If

                ' Reads the catalogue main price only; the ar_cijena_popust levels are stored on
                ' the row but not applied.
                ar_cijena_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))
                ' Both prices come from ar_cijena, so mobile rows enter with discount 0 and any
                ' price level must be applied afterwards.
                ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))
                ar_cijena_bez_popusta = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta, 2)
                ar_cijena = mod_public_ROUND_DOUBLE(ar_cijena, 2)

                ' Amounts use the unrounded quantity while wkss_kolicina stores it rounded to 3
                ' places. 0.3333 at 3.00 gives amount 1.00 but a stored quantity of 0.333.
                ar_iznos_bez_popusta = ar_cijena_bez_popusta * ar_kolicina
                ar_iznos = ar_cijena * ar_kolicina

                ' With 1.00 gross, VAT 25 and no excise, VAT is 1.00*25/125 = 0.20.
                ar_pdv_iznos = ar_iznos * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
                ar_pdv_iznos = mod_public_ROUND_DOUBLE(ar_pdv_iznos, 2)
                ar_pnp_iznos = ar_iznos * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
                ar_pnp_iznos = mod_public_ROUND_DOUBLE(ar_pnp_iznos, 2)

                ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(ar_row.Item("ar_naziv"))

                ' Each index gets its own row, so the same article code twice gives two rows, not
                ' one with a summed quantity.
                new_rowView = Me.Stavke_DView.AddNew

                ' Catalogue and quote rows store Me.ID here; mobile rows leave wkss_id_pk as
                ' DBNull.
                new_rowView.Item("wkss_id_pk") = DBNull.Value
                new_rowView.Item("wkss_wks_id_fk") = DBNull.Value
                new_rowView.Item("wkss_artikal_id_fk") = ar_row.Item("ar_id_pk")
                new_rowView.Item("wkss_pdv_id_fk") = ar_row.Item("ar_pdv_fk")
                new_rowView.Item("wkss_pnp_id_fk") = ar_row.Item("ar_pnp_fk")
                new_rowView.Item("wkss_kolicina") = mod_public_ROUND_DOUBLE(ar_kolicina, 3)
                ' A literal 0, consistent with both prices being equal above.
                new_rowView.Item("wkss_popust") = 0
                new_rowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta, 2)
                new_rowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(ar_cijena, 2)
                new_rowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(ar_pdv_iznos, 2)
                new_rowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(ar_pnp_iznos, 2)
                new_rowView.Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta, 2)
                new_rowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(ar_iznos, 2)

                new_rowView.Item("wkss_nar_ns_id_pk") = DBNull.Value
                new_rowView.Item("wkss_nar_naruceno") = False
                new_rowView.Item("wkss_nar_status") = DBNull.Value
                new_rowView.Item("wkss_nar_napomena") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_izdavanja") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_spremnosti") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_dostave") = DBNull.Value

                new_rowView.Item("wkss_nar_slijed_priority") = DBNull.Value
                new_rowView.Item("wkss_nar_slijed_name") = DBNull.Value
                new_rowView.Item("wkss_nar_slijed_oznaka") = DBNull.Value

                ' gpdv_type and gpdv_text_porezne_obveze are not set on mobile short rows, so they
                ' keep the table's column defaults.
                new_rowView.Item("ar_sifra") = ar_row.Item("ar_sifra")
                new_rowView.Item("ar_barcode") = ar_row.Item("ar_barcode")
                new_rowView.Item("ar_naziv") = ar_row.Item("ar_naziv")
                new_rowView.Item("ar_jmj") = ar_row.Item("ar_jmj")
                new_rowView.Item("ar_cijena") = ar_row.Item("ar_cijena")
                new_rowView.Item("ar_cijena_popust") = ar_row.Item("ar_cijena_popust")
                new_rowView.Item("ar_cijena_popust_2") = ar_row.Item("ar_cijena_popust_2")
                new_rowView.Item("ar_cijena_popust_3") = ar_row.Item("ar_cijena_popust_3")
                new_rowView.Item("ar_mjesto_izdavanja_fk") = ar_row.Item("ar_mjesto_izdavanja_fk")

                new_rowView.Item("gpdv_postotak") = ar_row.Item("gpdv_postotak")
                new_rowView.Item("gpdv_name") = ar_row.Item("gpdv_name")
                new_rowView.Item("gpnp_postotak") = ar_row.Item("gpnp_postotak")
                new_rowView.Item("gpnp_name") = ar_row.Item("gpnp_name")

                new_rowView.Item("mi_oznaka") = ar_row.Item("mi_oznaka")

                ' Committing each row before the next lookup means an exception on a later index
                ' leaves the earlier rows in the table.
                new_rowView.EndEdit()

            Next

            ' Empty arrays skip the loop and still return True.
            Return True

        Catch ex As Exception
            mod_log_ErrorFileWrite("402180428" & vbNewLine & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' As Add_Stavke_From_ANDROID_SHORT, plus a note and a course per row, the course looked up by
    ''' name. All four arrays are indexed by the same i, so each must be at least as long as
    ''' in_arrSifreArtikala.
    ''' </summary>
    Public Function Add_Stavke_From_ANDROID_LONG(ByRef in_arrSifreArtikala() As Integer, ByRef arrKolicineArtikala() As Double, ByRef arrNapomeneArtikala() As String, ByRef arrSlijedoviArtikala() As String) As Boolean

        Try

            ' Only the code array's length is checked. A shorter quantity, note or course array
            ' throws IndexOutOfRange at the first missing index, which is logged, and the method
            ' returns False.
            Dim total As Integer = in_arrSifreArtikala.Length

            Dim i As Integer
            Dim ar_row As DataRow
            Dim slijed_row As DataRow
            Dim ar_kolicina As Double
            Dim ar_pdv_postotak As Double
            Dim ar_pnp_postotak As Double
            Dim ar_cijena_bez_popusta As Double
            Dim ar_cijena As Double
            Dim ar_iznos_bez_popusta As Double
            Dim ar_iznos As Double
            Dim ar_pdv_iznos As Double
            Dim ar_pnp_iznos As Double
            Dim ar_slijed_priority As Integer
            Dim ar_slijed_naziv_long As String
            Dim ar_slijed_naziv_short As String
            Dim ar_napomena As String
            Dim ar_naziv As String
            Dim new_rowView As DataRowView

            For i = 0 To total - 1

                ar_row = modKonobar_Get_ARTIKAL_BySifra_Row(in_arrSifreArtikala(i))
                ar_kolicina = arrKolicineArtikala(i)
                ' The course is looked up by the text sent for each row, so rows in one call can
                ' carry different courses.
                slijed_row = modKonobar_Get_SLIJED_ByName_Row(arrSlijedoviArtikala(i))


                ' An unknown course name stores priority -1 with empty names, passed through the
                ' DB conversion helpers.
                If slijed_row IsNot Nothing Then
                    ' The stored priority, long name and short name come from the course row, not
                    ' from var_Cur_Slijed values.
                    ar_slijed_priority = mod_convert_data_DB_To_APP_Get_INTEGER(slijed_row.Item("ns_priority"))
                    ar_slijed_naziv_long = mod_convert_data_DB_To_APP_Get_TEXT(slijed_row.Item("ns_naziv_long"))
                    ar_slijed_naziv_short = mod_convert_data_DB_To_APP_Get_TEXT(slijed_row.Item("ns_naziv_short"))
                Else
                    ar_slijed_priority = -1
                    ar_slijed_naziv_long = ""
                    ar_slijed_naziv_short = ""
                End If

                ' Unlike the short variant, the VAT rate is zeroed when the article has no tax id.
                If ar_row.Item("ar_pdv_fk") Is DBNull.Value Then
                    ar_pdv_postotak = 0
                Else
                    ar_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("gpdv_postotak"))
                End If

                If ar_row.Item("ar_pnp_fk") Is DBNull.Value Then
                    ar_pnp_postotak = 0
                Else
                    ar_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("gpnp_postotak"))
                End If

                ' Both prices are the catalogue main price, so mobile long rows also enter with
                ' discount 0.
                ar_cijena_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))
                ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))
                ar_cijena_bez_popusta = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta, 2)
                ar_cijena = mod_public_ROUND_DOUBLE(ar_cijena, 2)

                ar_iznos_bez_popusta = ar_cijena_bez_popusta * ar_kolicina
                ' Uses the unrounded quantity, while wkss_kolicina below stores it rounded to 3
                ' places, as in the short variant.
                ar_iznos = ar_cijena * ar_kolicina

                ar_pdv_iznos = ar_iznos * ar_pdv_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
                ar_pdv_iznos = mod_public_ROUND_DOUBLE(ar_pdv_iznos, 2)
                ar_pnp_iznos = ar_iznos * ar_pnp_postotak / (100 + ar_pdv_postotak + ar_pnp_postotak)
                ar_pnp_iznos = mod_public_ROUND_DOUBLE(ar_pnp_iznos, 2)

                ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(ar_row.Item("ar_naziv"))

                ' The note is taken from the same index i as the code, so the arrays must line up
                ' element for element.
                ar_napomena = arrNapomeneArtikala(i)

                ' VB compares Nothing as equal to "", so a Nothing note fails the first test and
                ' Length is never read. Notes longer than 30 characters are cut to 30.
                If ar_napomena <> "" And ar_napomena IsNot Nothing Then
                    If ar_napomena.Length > 30 Then
                        ar_napomena = ar_napomena.Substring(0, 30)
                    End If
                End If


                ' A new pending row per array element, committed at EndEdit below.
                new_rowView = Me.Stavke_DView.AddNew

                new_rowView.Item("wkss_id_pk") = DBNull.Value
                new_rowView.Item("wkss_wks_id_fk") = DBNull.Value
                new_rowView.Item("wkss_artikal_id_fk") = ar_row.Item("ar_id_pk")
                new_rowView.Item("wkss_pdv_id_fk") = ar_row.Item("ar_pdv_fk")
                new_rowView.Item("wkss_pnp_id_fk") = ar_row.Item("ar_pnp_fk")
                new_rowView.Item("wkss_kolicina") = mod_public_ROUND_DOUBLE(ar_kolicina, 3)
                new_rowView.Item("wkss_popust") = 0
                new_rowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(ar_cijena_bez_popusta, 2)
                new_rowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(ar_cijena, 2)
                new_rowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(ar_pdv_iznos, 2)
                new_rowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(ar_pnp_iznos, 2)
                new_rowView.Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(ar_iznos_bez_popusta, 2)
                new_rowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(ar_iznos, 2)

                new_rowView.Item("wkss_nar_ns_id_pk") = DBNull.Value
                new_rowView.Item("wkss_nar_naruceno") = False
                new_rowView.Item("wkss_nar_status") = DBNull.Value
                ' What an empty or Nothing note becomes in the column is decided by
                ' mod_convert_data_APP_To_DB_Get_TEXT.
                new_rowView.Item("wkss_nar_napomena") = mod_convert_data_APP_To_DB_Get_TEXT(ar_napomena)
                new_rowView.Item("wkss_nar_vrijeme_izdavanja") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_prihvacanja") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_spremnosti") = DBNull.Value
                new_rowView.Item("wkss_nar_vrijeme_dostave") = DBNull.Value

                ' An unknown course reaches here as priority -1 with empty names, and the
                ' conversion helpers decide what is stored.
                new_rowView.Item("wkss_nar_slijed_priority") = mod_convert_data_APP_To_DB_Get_INTEGER(ar_slijed_priority)
                new_rowView.Item("wkss_nar_slijed_name") = mod_convert_data_APP_To_DB_Get_TEXT(ar_slijed_naziv_long)
                new_rowView.Item("wkss_nar_slijed_oznaka") = mod_convert_data_APP_To_DB_Get_TEXT(ar_slijed_naziv_short)

                new_rowView.Item("ar_sifra") = ar_row.Item("ar_sifra")
                new_rowView.Item("ar_barcode") = ar_row.Item("ar_barcode")
                new_rowView.Item("ar_naziv") = ar_row.Item("ar_naziv")
                new_rowView.Item("ar_jmj") = ar_row.Item("ar_jmj")
                new_rowView.Item("ar_cijena") = ar_row.Item("ar_cijena")
                new_rowView.Item("ar_cijena_popust") = ar_row.Item("ar_cijena_popust")
                new_rowView.Item("ar_cijena_popust_2") = ar_row.Item("ar_cijena_popust_2")
                new_rowView.Item("ar_cijena_popust_3") = ar_row.Item("ar_cijena_popust_3")
                new_rowView.Item("ar_mjesto_izdavanja_fk") = ar_row.Item("ar_mjesto_izdavanja_fk")

                new_rowView.Item("gpdv_postotak") = ar_row.Item("gpdv_postotak")
                nesto()
                new_rowView.Item("gpdv_type") = ar_row.Item("gpdv_type")
                ' gpdv_type and gpdv_name are set here, which the short variant does not do.
                new_rowView.Item("gpdv_name") = ar_row.Item("gpdv_name")
                new_rowView.Item("gpnp_postotak") = ar_row.Item("gpnp_postotak")
                new_rowView.Item("gpnp_name") = ar_row.Item("gpnp_name")

                new_rowView.Item("mi_oznaka") = ar_row.Item("mi_oznaka")

                ' Commits this row before the next index is processed.
                new_rowView.EndEdit()

            Next

            ' True is returned only when every index produced a committed row.
            Return True

        Catch ex As Exception
            mod_log_ErrorFileWrite("402180428" & vbNewLine & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks whether the bill row at a table index matches an entry in the caller's list of
    ''' articles to delete. A match consumes that entry, so it cannot match a second bill row.
    ''' </summary>
    Public Function Check_Artikal_At_Index_To_Delete_ANDROID(ByVal in_DTable_Row_Index As Integer, ByRef in_Artikli_To_Delete_DView As DataView) As Boolean

        Try

            ' Indexes Stavke_DTable.Rows, which is table order, not the sorted or filtered order
            ' of Stavke_DView.
            Dim dr As DataRow = Me.Stavke_DTable.Rows(in_DTable_Row_Index)

            Dim through_artikal_existis As Boolean = False

            Dim i As Integer
            ' Bill rows hold the article id in wkss_artikal_id_fk, and the caller's view holds it
            ' in ar_id_pk.
            Dim art_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(dr.Item("wkss_artikal_id_fk"))
            ' Mobile rows store a quantity rounded to 3 places. A delete entry of 0.3333 therefore
            ' does not match a stored 0.333.
            Dim art_kol As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(dr.Item("wkss_kolicina"))
            Dim art_id_iz_baze As Integer
            Dim art_kol_iz_baze As Double

            ' The loop ends at the first match, so deleting from the caller's view inside the loop
            ' does not disturb the iteration.
            For i = 0 To in_Artikli_To_Delete_DView.Count - 1

                art_id_iz_baze = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikli_To_Delete_DView.Item(i).Item("ar_id_pk"))
                art_kol_iz_baze = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Artikli_To_Delete_DView.Item(i).Item("ar_Kolicina"))

                ' A match needs the same article and an exactly equal quantity, compared as
                ' Double. Only the first matching entry is deleted, so two identical bill rows
                ' consume two entries.
                If art_id = art_id_iz_baze And art_kol = art_kol_iz_baze Then
                    ' Deleting through the caller's view marks the entry Deleted in its table.
                    ' Later calls with the same view see only entries not yet matched.
                    in_Artikli_To_Delete_DView.Item(i).Delete()
                    through_artikal_existis = True
                    Exit For
                End If

            Next

            ' False when nothing matched, and also after a logged exception such as an
            ' out-of-range index.
            Return through_artikal_existis

        Catch ex As Exception
            mod_log_ErrorFileWrite("200720040" & vbNewLine & ex.ToString)
        End Try

        ' Reached only after a caught exception.
        Return False

    End Function

#End Region

#Region "POPUSTI"

    ''' <summary>
    ''' Same sums as Recalculate_TOTALS, but the bill discount goes into Popust and
    ''' Total_Popust_Postotak is left unchanged. All discount methods finish through this one.
    ''' </summary>
    Public Sub Recalculate_TOTALS_BY_ARTIKLI()

        Try

            ' Resets Popust along with the totals, so a bill with no visible rows ends with Popust
            ' 0.
            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_PNP = 0
            Me.Total_Osnovica = 0
            Me.Total_Ukupno = 0
            Me.Popust = 0

            If Me.Stavke_DView IsNot Nothing Then
                Dim i As Integer
                For i = 0 To Me.Stavke_DView.Count - 1

                    Me.Total_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_iznos_bez_popusta"))
                    Me.Total_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_pnp"))
                    Me.Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_pdv"))

                    Me.Total_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Stavke_DView(i).Item("wkss_iznos"))
                Next i

            End If

            ' Summation and rounding match Recalculate_TOTALS step for step; only the field that
            ' receives the discount percentage differs.
            Me.Total_Bez_Popusta = mod_public_ROUND_DOUBLE(Me.Total_Bez_Popusta, 2)
            Me.Total_PNP = mod_public_ROUND_DOUBLE(Me.Total_PNP, 2)
            Me.Total_PDV = mod_public_ROUND_DOUBLE(Me.Total_PDV, 2)
            Me.Total_Ukupno = mod_public_ROUND_DOUBLE(Me.Total_Ukupno, 2)

            Me.Total_Osnovica = Me.Total_Ukupno - Me.Total_PDV - Me.Total_PNP
            Me.Total_Osnovica = mod_public_ROUND_DOUBLE(Me.Total_Osnovica, 2)

            If Me.Total_Bez_Popusta <> 0 Then
                ' 50.00 before discount and 42.50 after gives Popust 15.
                Me.Popust = 100 - (100 * Me.Total_Ukupno / Me.Total_Bez_Popusta)
            Else
                Me.Popust = 0
            End If

        Catch ex As Exception

        End Try

    End Sub

    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        ' Config value 0 applies the change to every row. Any other value leaves already ordered
        ' rows at the prices they were ordered at.
        If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI = 0 Then

            ' This variant keeps each row's stored base and records the level price as a discount
            ' against it.
            Me.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA_SVI_ARTIKLI(inEnumPopustNivo)

        Else

            Me.Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA_SAMO_NENARUCENI_ARTIKLI(inEnumPopustNivo)

        End If

    End Sub

    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI = 0 Then

            ' This variant makes the level price the row's new base, so the row shows discount 0.
            Me.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA_SVI_ARTIKLI(inEnumPopustNivo)

        Else

            Me.Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA_SAMO_NENARUCENI_ARTIKLI(inEnumPopustNivo)

        End If

    End Sub

    ''' <summary>
    ''' DisPer is passed through unchecked. Each call compounds on the rows' current selling prices.
    ''' </summary>
    Public Sub Set_Popust_POSTOTAK_ALL(ByVal DisPer As Double)

        If varConfig_NIVO_CIJENA_POSTAVKE.varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI = 0 Then

            Me.Set_Popust_POSTOTAK_ALL_SVI_ARTIKLI(DisPer)

        Else

            Me.Set_Popust_POSTOTAK_ALL_SAMO_NENARUCENI_ARTIKLI(DisPer)

        End If

    End Sub

    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA_SVI_ARTIKLI(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        Try

            Dim AR_sifra As Integer
            Dim ar_NewPrice As Double
            Dim ar_GlavnaCijena As Double
            Dim ar_row As DataRow

            ' Walks Stavke_DView, so rows hidden by a RowFilter keep their prices.
            For Each DR As DataRowView In Stavke_DView

                ' If the lookup returns Nothing, ar_row.Item throws. The exception is logged, and
                ' rows already changed keep their new prices with no totals recalculated.
                AR_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(DR.Item("ar_sifra"))
                ' Prices are re-read from the catalogue by the row's ar_sifra, not from the
                ' ar_cijena_popust copies held on the row.
                ar_row = modKonobar_Get_ARTIKAL_BySifra_Row(AR_sifra)

                ' The catalogue main price is read for every row, serving as the fallback when the
                ' chosen level has no price.
                ar_GlavnaCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))

                Select Case inEnumPopustNivo

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                        ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust"))
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                        ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_2"))

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                        ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_3"))

                End Select

                ' A level price of 0 or -1 is taken to mean no price at that level, and the row
                ' falls back to the catalogue main price.
                If ar_NewPrice = 0 Or ar_NewPrice = -1 Then
                    ar_NewPrice = ar_GlavnaCijena
                End If

                ' The row keeps its stored base, so the discount is shown against that base, not
                ' against the catalogue main price.
                Set_Popust_STAVKA_CIJENA(DR, ar_NewPrice)

            Next

            ' Totals are recalculated through Recalculate_TOTALS_BY_ARTIKLI, so Popust, not
            ' Total_Popust_Postotak, takes the new bill discount.
            Recalculate_TOTALS_BY_ARTIKLI()
            ' Only the first payment follows the new total; payments 2 and 3 keep their amounts.
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA_SVI_ARTIKLI(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        Try

            Dim AR_sifra As Integer
            Dim ar_NewPrice As Double
            Dim ar_GlavnaCijena As Double
            Dim ar_row As DataRow

            ' Every visible row is repriced, ordered or not.
            For Each DR As DataRowView In Stavke_DView

                AR_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(DR.Item("ar_sifra"))
                ar_row = modKonobar_Get_ARTIKAL_BySifra_Row(AR_sifra)

                ar_GlavnaCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))

                Select Case inEnumPopustNivo

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                        ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust"))
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                        ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_2"))

                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                        ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_3"))

                End Select

                ' The same fallback rule as the POPUSTNA_CIJENA variant: a level price of 0 or -1
                ' falls back to the catalogue main price.
                If ar_NewPrice = 0 Or ar_NewPrice = -1 Then
                    ar_NewPrice = ar_GlavnaCijena
                End If

                ' The base is replaced with the level price, so wkss_popust becomes 0. A later
                ' percentage discount measures from this new base.
                Set_STAVKA_CIJENA(DR, ar_NewPrice)

            Next

            Recalculate_TOTALS_BY_ARTIKLI()
            ' Payment 1 follows the new total here as well.
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies DisPer to every row, compounding on each row's current price as described in
    ''' Set_Popust_STAVKA_POSTOTAK.
    ''' </summary>
    Public Sub Set_Popust_POSTOTAK_ALL_SVI_ARTIKLI(ByVal DisPer As Double)

        Try

            ' Every visible row gets the same DisPer, each row measured from its own current
            ' price.
            For Each DR As DataRowView In Stavke_DView
                Set_Popust_STAVKA_POSTOTAK(DR, DisPer)
            Next
            ' After this call, Popust measures only the last step, because each row's base became
            ' its pre-step price.
            Recalculate_TOTALS_BY_ARTIKLI()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100011" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Unordered rows only; ordered rows keep the price they were ordered at.
    ''' </summary>
    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_POPUSTNA_CIJENA_SAMO_NENARUCENI_ARTIKLI(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        Try

            Dim AR_sifra As Integer
            Dim ar_NewPrice As Double
            Dim ar_GlavnaCijena As Double
            Dim ar_row As DataRow
            Dim isNaruceno As Boolean

            For Each DR As DataRowView In Stavke_DView

                AR_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(DR.Item("ar_sifra"))
                ' The catalogue lookup and main price read run before the ordered check, so they
                ' happen for ordered rows as well.
                ar_row = modKonobar_Get_ARTIKAL_BySifra_Row(AR_sifra)

                isNaruceno = mod_convert_data_DB_To_APP_Get_BOOLEAN(DR.Item("wkss_nar_naruceno"))
                ar_GlavnaCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))

                ' Ordered rows are skipped here, though their amounts still count in the totals
                ' below.
                If isNaruceno = False Then

                    Select Case inEnumPopustNivo

                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                            ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust"))
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                            ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_2"))

                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                            ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_3"))

                    End Select

                    If ar_NewPrice = 0 Or ar_NewPrice = -1 Then
                        ar_NewPrice = ar_GlavnaCijena
                    End If

                    Set_Popust_STAVKA_CIJENA(DR, ar_NewPrice)

                End If

            Next

            ' Totals mix repriced unordered rows with ordered rows at the prices they already had.
            Recalculate_TOTALS_BY_ARTIKLI()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub Set_Popust_POPUSTNE_CIJENE_ALL_GLAVNA_CIJENA_SAMO_NENARUCENI_ARTIKLI(ByVal inEnumPopustNivo As Enum_SISTEMSKI_POPUST_TYPE)

        Try

            Dim AR_sifra As Integer
            Dim ar_NewPrice As Double
            Dim ar_GlavnaCijena As Double
            Dim isNaruceno As Boolean
            Dim ar_row As DataRow

            For Each DR As DataRowView In Stavke_DView

                AR_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(DR.Item("ar_sifra"))
                ar_row = modKonobar_Get_ARTIKAL_BySifra_Row(AR_sifra)
                ar_GlavnaCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena"))
                ' Unlike the POPUSTNA variant, the ordered flag is read after the main price.
                isNaruceno = mod_convert_data_DB_To_APP_Get_BOOLEAN(DR.Item("wkss_nar_naruceno"))

                If isNaruceno = False Then

                    Select Case inEnumPopustNivo

                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                            ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust"))
                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                            ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_2"))

                        Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                            ar_NewPrice = mod_convert_data_DB_To_APP_Get_DOUBLE(ar_row.Item("ar_cijena_popust_3"))

                    End Select

                    If ar_NewPrice = 0 Or ar_NewPrice = -1 Then
                        ar_NewPrice = ar_GlavnaCijena
                    End If

                    ' Only unordered rows get the level price as their new base.
                    Set_STAVKA_CIJENA(DR, ar_NewPrice)

                End If

            Next

            Recalculate_TOTALS_BY_ARTIKLI()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same compounding as Set_Popust_POSTOTAK_ALL_SVI_ARTIKLI, but ordered rows keep their prices.
    ''' </summary>
    Public Sub Set_Popust_POSTOTAK_ALL_SAMO_NENARUCENI_ARTIKLI(ByVal DisPer As Double)

        Try

            Dim isNaruceno As Boolean

            For Each DR As DataRowView In Stavke_DView

                isNaruceno = mod_convert_data_DB_To_APP_Get_BOOLEAN(DR.Item("wkss_nar_naruceno"))

                ' Ordered rows keep both prices and the discount they had.
                If isNaruceno = False Then
                    Set_Popust_STAVKA_POSTOTAK(DR, DisPer)
                End If
            Next
            Recalculate_TOTALS_BY_ARTIKLI()
            Me.Racun_Placanje_1_IZNOS = Me.Total_Ukupno

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100011" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the row's stored undiscounted price and changes only the selling price, so the
    ''' discount is measured against it. Base 10.00 with NewPrice 8.50 gives discount 15; a NewPrice
    ''' above the base gives a negative discount. wkss_iznos_bez_popusta stays as stored.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_CIJENA(ByRef in_RowView As DataRowView, ByVal NewPrice As Double)

        ' An exception is logged, and the writes already made stay, so a row can be left partly
        ' updated.
        Try

            If in_RowView.Item("wkss_pdv_id_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("gpdv_postotak"))
            End If
            If in_RowView.Item("wkss_pnp_id_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("gpnp_postotak"))
            End If

            ' The base is the row's stored undiscounted price, not the catalogue main price.
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("wkss_cijena_bez_popusta"))
            var_cijena_artikla = NewPrice

            If var_cijena_artikla_bez_popusta <> 0 Then
                ' A zero base gives discount 0 instead of dividing by zero, even though NewPrice
                ' is still applied.
                var_popust = 100 - (100 * NewPrice / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0
            End If

            ' The stored quantity is used as it is, with no 4-place rounding as in
            ' Recalculate_STAVKE.
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("wkss_kolicina"))

            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            ' Tax is carved out of the new gross amount, using the same divisor as everywhere else
            ' in the class.
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            ' The amount, discount and tax are written, while wkss_iznos_bez_popusta keeps the
            ' value stored earlier.
            in_RowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(NewPrice, 2)
            in_RowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            in_RowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(var_iznos, 2)
            in_RowView.Item("wkss_popust") = mod_public_ROUND_DOUBLE(var_popust, 2)
            in_RowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            in_RowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100013" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the row's current selling price as the new undiscounted base, so percentages compound
    ''' rather than replace. 10.00 at 10% gives 9.00; another 10% gives 8.10 with base 9.00 and
    ''' discount 10. DisPer is not range-checked: 100 yields price 0, and above 100 gives a negative
    ''' price.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_POSTOTAK(ByRef in_RowView As DataRowView, ByVal DisPer As Double)

        Try

            If in_RowView.Item("wkss_pdv_id_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("gpdv_postotak"))
            End If

            If in_RowView.Item("wkss_pnp_id_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("gpnp_postotak"))
            End If

            ' The current selling price becomes the base for this step, which is what makes
            ' repeated calls compound.
            var_cijena_artikla_bez_popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("wkss_cijena"))
            ' 9.99 at 15% is 8.4915, which rounds to 8.49.
            var_cijena_artikla = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("wkss_kolicina"))

            ' The undiscounted amount is recomputed from the pre-step price, so Total_Bez_Popusta
            ' then measures from that price. After two 10% steps from 10.00, totals show 9.00
            ' before and 8.10 after, giving Popust 10.
            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            ' Tax is carved from the discounted gross. At 8.10 with VAT 25 and no excise, that is
            ' 8.10*25/125 = 1.62.
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            ' Unlike Set_Popust_STAVKA_CIJENA, this writes the new base and the undiscounted
            ' amount as well.
            in_RowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta, 2)
            in_RowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(var_cijena_artikla, 2)
            ' Stores only this step's DisPer, not the cumulative reduction. After two 10% steps
            ' the row shows 10 while the price is 81% of where it started.
            in_RowView.Item("wkss_popust") = mod_public_ROUND_DOUBLE(DisPer, 2)
            in_RowView.Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            in_RowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(var_iznos, 2)
            in_RowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            in_RowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100010" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets both prices to NewPrice, so the discount always comes out 0 and the level price becomes
    ''' the row's new undiscounted base. Later percentage discounts are measured from it. With
    ''' NewPrice 8.50: both prices 8.50, discount 0.
    ''' </summary>
    Private Sub Set_STAVKA_CIJENA(ByRef in_RowView As DataRowView, ByVal NewPrice As Double)

        Try

            ' The tax-id test is the same as in the other helpers, so a row with no tax id gets 0%
            ' even if a rate is stored on it.
            If in_RowView.Item("wkss_pdv_id_fk") Is DBNull.Value Then
                var_pdv_postotak = 0
            Else
                var_pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("gpdv_postotak"))
            End If
            If in_RowView.Item("wkss_pnp_id_fk") Is DBNull.Value Then
                var_pnp_postotak = 0
            Else
                var_pnp_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("gpnp_postotak"))
            End If

            ' Base and selling price are set equal, so both amounts below come out the same.
            var_cijena_artikla_bez_popusta = NewPrice
            var_cijena_artikla = NewPrice
            ' With equal prices, this branch yields 0, and a zero NewPrice also gives 0 through
            ' the else branch.
            If var_cijena_artikla_bez_popusta <> 0 Then
                var_popust = 100 - (100 * NewPrice / var_cijena_artikla_bez_popusta)
            Else
                var_popust = 0
            End If
            ' The stored quantity is read unrounded, as in the other discount helpers.
            var_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(in_RowView.Item("wkss_kolicina"))

            var_iznos_bez_popusta = mod_public_ROUND_DOUBLE(var_cijena_artikla_bez_popusta * var_kolicina, 2)
            var_iznos = mod_public_ROUND_DOUBLE(var_cijena_artikla * var_kolicina, 2)
            var_pdv_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pdv_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)
            var_pnp_iznos = mod_public_ROUND_DOUBLE(var_iznos * var_pnp_postotak / (100 + var_pdv_postotak + var_pnp_postotak), 2)

            in_RowView.Item("wkss_cijena") = mod_public_ROUND_DOUBLE(NewPrice, 2)
            in_RowView.Item("wkss_cijena_bez_popusta") = mod_public_ROUND_DOUBLE(NewPrice, 2)
            ' The undiscounted amount is rewritten too, so for these rows Total_Bez_Popusta equals
            ' Total_Ukupno and they add nothing to Popust.
            in_RowView.Item("wkss_iznos_bez_popusta") = mod_public_ROUND_DOUBLE(var_iznos_bez_popusta, 2)
            in_RowView.Item("wkss_iznos") = mod_public_ROUND_DOUBLE(var_iznos, 2)
            in_RowView.Item("wkss_popust") = mod_public_ROUND_DOUBLE(var_popust, 2)
            in_RowView.Item("wkss_pdv") = mod_public_ROUND_DOUBLE(var_pdv_iznos, 2)
            in_RowView.Item("wkss_pnp") = mod_public_ROUND_DOUBLE(var_pnp_iznos, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("112100773" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
