' Holds one record's header values and its item rows in StavkeDTable, and reprices those rows.
' Set_Popust_POSTOTAK_ALL applies one percent discount to each row through
' Set_Popust_STAVKA_POSTOTAK, then calls Recalculate_TOTALS to sum the row amounts and taxes into
' the Total_ fields. The repricing methods share private var_ fields as scratch space. Both treat
' row amounts as tax-inclusive and split the PDV and PNP shares out of the payable amount.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data

Public Class cls_man_KONZUMACIJA_Item

    Public ID As Integer = -1
    Public Broj_Dnevni As Integer = -1
    Public Broj_Full As String = ""
    Public Vrijeme As DateTime = Nothing
    Public Nadnevak As DateTime = Nothing

    Public Total_Popust_Postotak As Double = 0
    Public Total_Bez_Popusta As Double = 0
    Public Total_PDV As Double = 0
    Public Total_PNP As Double = 0
    Public Total_Ukupno As Double = 0


    Public Racun_ID As Integer = -1
    Public Racun_Broj_Full As String = ""

    Public Konobar_ID As Integer = -1
    Public Konobar_Name As String = ""
    Public Konobar_Oznaka As String = ""
    Public Konobar_Status As String = ""
    Public Konobar_OIB As String = ""

    Public Kasa_ID As Integer = -1
    Public Kasa_Name As String = ""

    Public Narucitelj_ID As Integer = -1
    Public Narucitelj_Name As String = ""

    Public Tvrtka_ID As Integer = -1
    Public Tvrtka_Name As String = ""
    Public Tvrtka_Address_Name As String = ""
    Public Tvrtka_Address_Number As String = ""
    Public Tvrtka_Mjesto_Name As String = ""
    Public Tvrtka_Mjesto_PostanskiBroj As Integer = -1
    Public Tvrtka_OIB As String = ""

    Public Stol_ID As Integer = -1
    Public Stol_Nr As Integer = -1
    Public Stol_Name As String = ""

    Public Napomena As String = ""

    ''' <summary>
    ''' Created at construction with the KONZUMACIJA item columns. StavkeDView is bound to this
    ''' instance, so replacing StavkeDTable later leaves StavkeDView on the old table.
    ''' </summary>
    Public StavkeDTable As DataTable = mod_datatables_empty.mod_datatables_empty_Get_KONZUMACIJA_STAVKE
    Public StavkeDView As DataView = StavkeDTable.DefaultView

    '-------------------------------------------------------------------------
    Private var_pdv_postotak As Double
    ''' <summary>
    ''' These var_ fields are scratch values for the row being repriced and are overwritten for each
    ''' row; after a call they reflect only the last row processed.
    ''' </summary>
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
    ''' Sums over StavkeDView rather than the table, so a RowFilter on the view limits the totals,
    ''' and the totals are not rounded here. Example: 30.00 undiscounted and 25.50 payable give 100
    ''' - 100 * 25.5 / 30 = 15 percent.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Me.Total_Bez_Popusta = 0
        Me.Total_PDV = 0
        Me.Total_PNP = 0
        Me.Total_Ukupno = 0

        If Me.StavkeDView IsNot Nothing Then
            Dim c As Integer = 0
            Dim num_rows As Integer = Me.StavkeDView.Count
            For c = 0 To num_rows - 1
                Me.Total_Bez_Popusta += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(c)("kzs_iznos_bez_popusta"))
                Me.Total_PNP += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(c)("kzs_pnp"))
                Me.Total_PDV += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(c)("kzs_pdv"))
                Me.Total_Ukupno += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.StavkeDView(c)("kzs_iznos"))
            Next
        End If

        ' A zero base would divide by zero, so the percent falls back to 0.
        If Me.Total_Bez_Popusta <> 0 Then
            Me.Total_Popust_Postotak = 100 - 100 * Me.Total_Ukupno / Me.Total_Bez_Popusta
        Else
            Me.Total_Popust_Postotak = 0
        End If

    End Sub
    Public Enum Enum_SISTEMSKI_POPUST_TYPE
        ISKLJUCENO
        POPUSTNE_CIJENE
        POPUSTNE_CIJENE_2
        POPUSTNE_CIJENE_3
        POPUST_NA_CIJELI_RACUN
    End Enum
    ''' <summary>
    ''' Set_Popust_STAVKA_POSTOTAK catches its own exceptions, so a failing row does not stop the
    ''' remaining rows from being repriced before the totals are recomputed.
    ''' </summary>
    Public Sub Set_Popust_POSTOTAK_ALL(ByVal DisPer As Double)
        Try
            For Each WorkRow As DataRow In Me.StavkeDTable.Rows
                Me.Set_Popust_STAVKA_POSTOTAK(WorkRow, DisPer)
            Next
            Me.Recalculate_TOTALS()

        Catch ex As Exception
            '222
            'no MsgBox
        End Try
    End Sub

    ''' <summary>
    ''' Sets a fixed new price and derives the discount percent from the stored undiscounted price.
    ''' Example: a base of 10.00 and a new price of 8.00 give 20 percent; with quantity 2 the
    ''' amounts are 20.00 and 16.00.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_CIJENA(ByRef in_Row As DataRow, ByVal NewPrice As Double)
        Try
            ' A rate counts only when its foreign key is set; with DBNull the rate is 0, whatever
            ' gpdv_postotak holds.
            If in_Row("kzs_gpdv_id_fk") Is DBNull.Value Then
                Me.var_pdv_postotak = 0
            Else
                Me.var_pdv_postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpdv_postotak"))
            End If

            If in_Row("kzs_gpnp_id_fk") Is DBNull.Value Then
                Me.var_pnp_postotak = 0
            Else
                Me.var_pnp_postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpnp_postotak"))
            End If

            Me.var_cijena_artikla_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("kzs_cijena_bez_popusta"))
            Me.var_cijena_artikla = NewPrice

            If Me.var_cijena_artikla_bez_popusta <> 0 Then
                Me.var_popust = 100 - 100 * NewPrice / Me.var_cijena_artikla_bez_popusta
            Else
                Me.var_popust = 0
            End If

            Me.var_kolicina = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("kzs_kolicina"))

            Me.var_iznos_bez_popusta = Math.Round(Me.var_cijena_artikla_bez_popusta * Me.var_kolicina, 2)
            Me.var_iznos = Math.Round(Me.var_cijena_artikla * Me.var_kolicina, 2)

            ' Amounts are tax-inclusive, so each tax is its rate's share of 100 plus both rates.
            ' Example: 12.50 at 25 percent PDV and 3 percent PNP gives 12.50 * 25 / 128 = 2.44 PDV
            ' and 12.50 * 3 / 128 = 0.29 PNP.
            Me.var_pdv_iznos = Math.Round(Me.var_iznos * Me.var_pdv_postotak / (100 + Me.var_pdv_postotak + Me.var_pnp_postotak), 2)
            Me.var_pnp_iznos = Math.Round(Me.var_iznos * Me.var_pnp_postotak / (100 + Me.var_pdv_postotak + Me.var_pnp_postotak), 2)

            ' kzs_cijena_bez_popusta is left untouched, so the base stays fixed for later
            ' repricing.
            in_Row("kzs_cijena") = NewPrice
            in_Row("kzs_iznos_bez_popusta") = Me.var_iznos_bez_popusta
            in_Row("kzs_iznos") = Me.var_iznos
            in_Row("kzs_popust") = Me.var_popust
            in_Row("kzs_pdv") = Me.var_pdv_iznos
            in_Row("kzs_pnp") = Me.var_pnp_iznos

        Catch ex As Exception
            '222
            'no MsgBox
        End Try
    End Sub

    ''' <summary>
    ''' Reprices one row at DisPer percent off the row's undiscounted price (kzs_cijena_bez_popusta,
    ''' or kzs_cijena when that is not set). Example: 10.00 at 15
    ''' gives 8.50; with quantity 3 the undiscounted amount is 30.00 and the payable amount is
    ''' 25.50.
    ''' </summary>
    Private Sub Set_Popust_STAVKA_POSTOTAK(ByRef in_Row As DataRow, ByVal DisPer As Double)
        Try
            If in_Row("kzs_gpdv_id_fk") Is DBNull.Value Then
                Me.var_pdv_postotak = 0
            Else
                Me.var_pdv_postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpdv_postotak"))
            End If

            If in_Row("kzs_gpnp_id_fk") Is DBNull.Value Then
                Me.var_pnp_postotak = 0
            Else
                Me.var_pnp_postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("gpnp_postotak"))
            End If

            Me.var_cijena_artikla_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("kzs_cijena_bez_popusta"))
            If Me.var_cijena_artikla_bez_popusta = 0 Then
                Me.var_cijena_artikla_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("kzs_cijena"))
            End If
            ' The unit price is rounded before it is multiplied by the quantity. Example: 9.99 at
            ' 33 percent gives 6.6933, rounded to 6.69, and quantity 3 then gives 20.07.
            Me.var_cijena_artikla = Math.Round(Me.var_cijena_artikla_bez_popusta * (100 - DisPer) / 100, 2)
            Me.var_kolicina = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("kzs_kolicina"))

            Me.var_iznos_bez_popusta = Math.Round(Me.var_cijena_artikla_bez_popusta * Me.var_kolicina, 2)
            Me.var_iznos = Math.Round(Me.var_cijena_artikla * Me.var_kolicina, 2)

            ' Same tax-inclusive split as the fixed-price path. Example: 25.50 at 25 percent PDV
            ' and no PNP gives 25.50 * 25 / 125 = 5.10.
            Me.var_pdv_iznos = Math.Round(Me.var_iznos * Me.var_pdv_postotak / (100 + Me.var_pdv_postotak + Me.var_pnp_postotak), 2)
            Me.var_pnp_iznos = Math.Round(Me.var_iznos * Me.var_pnp_postotak / (100 + Me.var_pdv_postotak + Me.var_pnp_postotak), 2)

            ' The undiscounted price is kept as the base for repricing, so kzs_popust and
            ' the two prices stay consistent for this row.
            in_Row("kzs_cijena_bez_popusta") = Me.var_cijena_artikla_bez_popusta
            in_Row("kzs_cijena") = Me.var_cijena_artikla
            ' DisPer is stored as given and not recomputed from the rounded price, so 33 is kept
            ' even though 6.69 against 9.99 is about 33.03 percent.
            in_Row("kzs_popust") = DisPer
            in_Row("kzs_iznos_bez_popusta") = Me.var_iznos_bez_popusta
            in_Row("kzs_iznos") = Me.var_iznos
            in_Row("kzs_pdv") = Me.var_pdv_iznos
            in_Row("kzs_pnp") = Me.var_pnp_iznos

        Catch ex As Exception
            '222
            'no MsgBox
        End Try
    End Sub

    ''' <summary>
    ''' Field initializers have already built StavkeDTable and StavkeDView by the time this empty
    ''' body runs.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
