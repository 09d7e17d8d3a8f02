' Holds one reservation's header data and its item rows, and appends items that arrive as three
' parallel arrays: article codes, quantities and notes. For each code, Add_Stavke_From_ANDROID
' looks up the article row, rounds its price to two decimals and computes a rounded line total. It
' then adds a row through StavkeDView, so that view must be set before the call. Errors are logged
' with a numeric code and reported as False.
Imports System.Data.OleDb
Imports System.Data.DataSet
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_CONFIGURATION

Public Class cls_man_REZERVACIJA_Item

    Public ID As Integer

    Public NadnevakRezervacije As DateTime
    Public VrijemeRezervacije As DateTime
    Public VrijemeUnosa As DateTime

    Public Konobar_ID As Integer
    Public Konobar_Sifra As Integer
    Public Konobar_Name As String

    Public Stol_ID As Integer
    Public Stol_Number As String

    Public Person_Name As String
    Public Person_Mobile As String

    Public Description As String

    Public Ukupno As Double

    Public Check_In As Boolean

    Public StavkeDTable As DataTable
    Public StavkeDView As DataView

    ''' <summary>
    ''' The three arrays are read with the same index, so the quantity and note arrays must be at
    ''' least as long as the code array, or the call fails and returns False. An empty code array
    ''' adds nothing and returns True. Rows added before a failure stay in the table.
    ''' </summary>
    Public Function Add_Stavke_From_ANDROID(ByRef in_arrSifreArtikala() As Integer, ByRef arrKolicineArtikala() As Double, ByRef arrNapomeneArtikala() As String) As Boolean

        Try

            Dim Row_ARTIKAL As DataRow
            Dim Kolicina_ARTIKAL As Double
            Dim Cijena_ARTIKAL As Double
            Dim Ukupno_ARTIKAL As Double
            Dim Naziv_ARTIKAL As String
            Dim Napomene_ARTIKAL As String


            For Sifra_ARTIKAL_NR = 0 To in_arrSifreArtikala.Length - 1

                Row_ARTIKAL = modKonobar_Get_ARTIKAL_BySifra_Row(in_arrSifreArtikala(Sifra_ARTIKAL_NR))

                'ISPUNI PODATKE O STAVKI
                Kolicina_ARTIKAL = arrKolicineArtikala(Sifra_ARTIKAL_NR)

                ' Worked example: price 1.2 and quantity 2.5 give a line total of 3.0. The total
                ' is computed from the already rounded price, not the raw column value.
                Cijena_ARTIKAL = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_ARTIKAL("ar_cijena"))
                Cijena_ARTIKAL = mod_public_ROUND_DOUBLE(Cijena_ARTIKAL, 2)

                Ukupno_ARTIKAL = mod_public_ROUND_DOUBLE(Cijena_ARTIKAL * Kolicina_ARTIKAL, 2)

                Naziv_ARTIKAL = mod_convert_data_DB_To_APP_Get_TEXT(Row_ARTIKAL("ar_naziv"))
                Napomene_ARTIKAL = arrNapomeneArtikala(Sifra_ARTIKAL_NR)

                'UPIŠI PODATKE U DATATABLE
                Dim VIEW_ROW As DataRowView = StavkeDView.AddNew

                ' Both keys are left null, so this method links the row to no stored item and no
                ' reservation.
                VIEW_ROW("rzs_id_pk") = DBNull.Value
                VIEW_ROW("rzs_rzz_id_fk") = DBNull.Value

                VIEW_ROW("rzs_ar_id_fk") = Row_ARTIKAL("ar_id_pk")
                VIEW_ROW("rzs_napomena") = mod_convert_data_APP_To_DB_Get_TEXT(Napomene_ARTIKAL)
                VIEW_ROW("rzs_cijena") = Cijena_ARTIKAL
                VIEW_ROW("rzs_kolicina") = Kolicina_ARTIKAL
                VIEW_ROW("rzs_ukupno") = Ukupno_ARTIKAL
                VIEW_ROW("ar_sifra") = Row_ARTIKAL("ar_sifra")
                VIEW_ROW("ar_naziv") = Row_ARTIKAL("ar_naziv")
                ' ar_cijena receives the rounded price, while ar_sifra and ar_naziv are copied
                ' unchanged from the article row.
                VIEW_ROW("ar_cijena") = Cijena_ARTIKAL
                ' EndEdit commits the pending AddNew row into the table behind the view. Without
                ' it, the row stays uncommitted.
                VIEW_ROW.EndEdit()

            Next

            Return True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4022111428" + vbNewLine + ex.ToString)
            Return False
        End Try


    End Function

End Class
