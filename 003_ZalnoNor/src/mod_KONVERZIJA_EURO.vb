''' <summary>
''' Converts stored kuna amounts to euro at the fixed rate in var_EURO_TECAJ_Dbl and rounds them for
''' the business-year changeover. The article price conversion, the opening goods receipt conversion
''' and the deposit update only act when the current year equals the year coded in their checks. The
''' ASK function shows a dialog and stores the chosen rounding mode in var_Enum_KONVERZIJA_TYPE, and
''' the DO_WORK sub later reads that field, so ASK must run first. Each conversion routine builds
''' its own connection settings for the database named DBNamePrefix plus that year, then reads,
''' converts and writes back rows through cls_db_DATABASE.
''' </summary>
Module mod_KONVERZIJA_EURO

    ''' <summary>
    ''' Shared rounding mode, set by the ASK function and read by the DO_WORK sub. Until the ASK
    ''' function assigns it, it holds 0, which matches no case in the rounding function, so prices
    ''' then pass through unrounded.
    ''' </summary>
    Public var_Enum_KONVERZIJA_TYPE As Enum_KONVERZIJA_TYPE

    Public str_PRINT_UKUPNO_KN As String = "Ukupno (Kn):"

    Public str_frmPrintA4_lbl_UKUPNO_KN As String = "Ukupno (Kn):"

    ''' <summary>
    ''' This print text is kept apart from var_EURO_TECAJ_Dbl, so changing the rate in one place
    ''' does not update the other.
    ''' </summary>
    Public str_Print_EURO_TECAJ As String = "Tečaj EUR/kn: 7,53450"

    Public var_EURO_TECAJ_Dbl As Double = 7.5345 'EURO TECAJ KJI TREBA PODESAVATI

    ''' <summary>
    ''' Returns 0 only when the year matches and the dialog is not closed with OK, and returns 1 in
    ''' every other case, including any other year where no dialog is shown.
    ''' </summary>
    Public Function mod_database_Action_NOVA_POSLOVNA_GODINA_KONVERZIJA_ASK() As Integer

        '( 1 ) - JE IZABRAO OPCIJU ZAOKRUZIVANJE
        '( 0 ) - ODUSTAO, BREAK OPERACIJE

        If Now.Year = 2023 Then

            Dim obj_Form As Frm_Konverzija_OTVARANJE_GODINE
            obj_Form = New Frm_Konverzija_OTVARANJE_GODINE()

            obj_Form.ShowDialog()

            ' DialogResult is read after ShowDialog returns, so the form must set it before it
            ' closes. A cancel stops here and leaves the earlier rounding mode in place.
            If obj_Form.DialogResult <> Windows.Forms.DialogResult.OK Then Return 0

            Dim str_Btn_Name As String = obj_Form.Sel_Btn_Name

            ' Maps the name of the button the form reports to a rounding mode. A name that matches
            ' no case leaves var_Enum_KONVERZIJA_TYPE unchanged, and the function still returns 1.
            Select Case str_Btn_Name

                Case "btn_Option_BEZ_ZAOKRUZIVANJA"
                    var_Enum_KONVERZIJA_TYPE = Enum_KONVERZIJA_TYPE.BEZ_ZAOKRUZIVANJA

                Case "btn_Option_ZAOKRUZIVAJE_DESETICE"
                    var_Enum_KONVERZIJA_TYPE = Enum_KONVERZIJA_TYPE.ZAOKRUZIVANJE_DESETICE

                Case "btn_Option_ZAOKRUZIVAJE_PEDESETICE"
                    var_Enum_KONVERZIJA_TYPE = Enum_KONVERZIJA_TYPE.ZAOKRUZIVANJE_PEDESETICE

                Case "btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ"
                    var_Enum_KONVERZIJA_TYPE = Enum_KONVERZIJA_TYPE.ZAOKRUZIVANJE_CIJELI_BROJ

            End Select

        End If

        Return 1 'IMA SVE ZA RADITI KONVERZIJU, ILI NEMA POTREBE ZA TIM
        '         ZA NOVU GODINU

    End Function

    Public Sub mod_database_Action_NOVA_POSLOVNA_GODINA_KONVERZIJA_CIJENA_DO_WORK()

        ' Uses the mode stored by the ASK function, so calling this first converts prices with the
        ' default mode 0, which leaves them unrounded.
        If Now.Year = 2023 Then
            mod_KONVERZIJA_EURO_Start_Conversion_ARTIKLI(var_Enum_KONVERZIJA_TYPE)
        End If

    End Sub

    ''' <summary>
    ''' Applies the opening goods receipt conversion only in the coded year and does nothing in any
    ''' other year.
    ''' </summary>
    Public Sub mod_database_Action_NOVA_POSLOVNA_GODINA_KONVERZIJA_POCETNA_PRIMKA(ByVal in_primka As cls_sklad_PRIMKA_MAIN_Item)

        If Now.Year = 2023 Then
            mod_KONVERZIJA_EURO_Start_Conversion_POCETNA_PRIMKA(in_primka)
        End If

    End Sub

    Public Sub mod_database_Action_NOVA_POSLOVNA_GODINA_KONVERZIJA_SIROVINE_POVRATNA_NAKNADA()

        If Now.Year = 2023 Then

            ' Sets up connection settings for that year's database, separate from the
            ' configuration's own settings object, so the shared configuration is not changed.
            Dim obj_settings As cls_settings_dbase
            obj_settings = New cls_settings_dbase()

            obj_settings.DBase_HOST = mod_CONFIGURATION.var_Config_DBASE.DBase_HOST
            obj_settings.DBase_USER = mod_CONFIGURATION.var_Config_DBASE.DBase_USER
            obj_settings.DBase_PASSWORD = mod_CONFIGURATION.var_Config_DBASE.DBase_PASSWORD
            obj_settings.CurrentBussinessYear = 2023
            obj_settings.DBase_DBASE_NAME = DBNamePrefix & 2023
            obj_settings.Recalculate_CONNECTION_STRING()

            Dim obj_Admin As cls_db_DATABASE
            obj_Admin = New cls_db_DATABASE(obj_settings)

            'UPDATE naknada

            Dim str_SQL_SCRIPT As String = "UPDATE SIROVINE SET si_povratna_naknada = 0.07 WHERE si_povratna_naknada = 0.50"

            ' Changes only the rows whose si_povratna_naknada equals the first literal exactly. A
            ' second run finds no matching rows unless new rows with that value were added in
            ' between.
            obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_SQL_SCRIPT)

        End If

    End Sub

    ''' <summary>
    ''' Divides by the rate, for example 100 kn / 7.5345 ≈ 13.2723 EUR. There is no rounding here;
    ''' callers round the result themselves.
    ''' </summary>
    Public Function mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(ByVal in_value As Double) As Double

        Dim out_EURI_DBL As Double
        out_EURI_DBL = in_value / var_EURO_TECAJ_Dbl
        Return out_EURI_DBL

    End Function

    ''' <summary>
    ''' Multiplies by the same rate, so it undoes the kuna-to-euro conversion apart from
    ''' floating-point error.
    ''' </summary>
    Public Function mod_KONVERZIJA_EURO_Convert_E_U_R_O___TO___K_U_N_A(ByVal in_value As Double) As Double

        Dim out_KUNE_DBL As Double
        out_KUNE_DBL = in_value * var_EURO_TECAJ_Dbl
        Return out_KUNE_DBL

    End Function

    Public Sub mod_KONVERZIJA_EURO_Start_Conversion_ARTIKLI(ByVal in_Enum As Enum_KONVERZIJA_TYPE)

        Dim obj_settings_OLD_YEAR As cls_settings_dbase
        obj_settings_OLD_YEAR = New cls_settings_dbase()

        obj_settings_OLD_YEAR.DBase_HOST = mod_CONFIGURATION.var_Config_DBASE.DBase_HOST
        obj_settings_OLD_YEAR.DBase_USER = mod_CONFIGURATION.var_Config_DBASE.DBase_USER
        obj_settings_OLD_YEAR.DBase_PASSWORD = mod_CONFIGURATION.var_Config_DBASE.DBase_PASSWORD
        obj_settings_OLD_YEAR.CurrentBussinessYear = 2023
        obj_settings_OLD_YEAR.DBase_DBASE_NAME = DBNamePrefix & 2023

        ' Called only after host, user, password, year and database name have all been assigned.
        obj_settings_OLD_YEAR.Recalculate_CONNECTION_STRING()

        Dim obj_Admin As cls_db_DATABASE
        obj_Admin = New cls_db_DATABASE(obj_settings_OLD_YEAR)

        Dim obj_ArtikalLista As cls_osn_ARTIKAL_List
        ' Loads every article row from the year database. Each row is rebuilt as an item,
        ' converted and written back one at a time, so a failure partway through leaves earlier
        ' articles already converted.
        obj_ArtikalLista = obj_Admin.DBase_Get_ARTIKLI_LISTA(New cls_osn_ARTIKAL_List())

        Dim x As cls_osn_ARTIKAL_Item

        Dim var_Cijena_KUNA_ROUND As Double
        Dim var_Cijena_EURO As Double

        For Each row As DataRow In obj_ArtikalLista.Lista_DTable.Rows

            x = mod_OBJECT_FROM_ROW.mod_objects_from_row_Get_ARTIKAL_From_DataRow(row)

            ' The main price is converted to euro and then rounded by the chosen mode. For
            ' example, 100 kn gives ≈ 13.27 EUR, which becomes 13.5 in the fifty-cent mode.
            var_Cijena_EURO = mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(x.Cijena)
            var_Cijena_KUNA_ROUND = mod_KONVERZIJA_EURO___ZAOKRUZIVANJE(var_Cijena_EURO, in_Enum)

            x.Cijena = var_Cijena_KUNA_ROUND

            ' -1 marks a discount price that is not set, and such prices are skipped. Set discount
            ' prices always get plain two-decimal rounding, whatever mode was chosen; for example,
            ' 50 kn / 7.5345 ≈ 6.636 becomes 6.64.
            If x.Cijena_Popust <> -1R Then
                x.Cijena_Popust = mod_public_ROUND_DOUBLE(x.Cijena_Popust / var_EURO_TECAJ_Dbl, 2)
            End If

            If x.Cijena_Popust_2 <> -1R Then
                x.Cijena_Popust_2 = mod_public_ROUND_DOUBLE(x.Cijena_Popust_2 / var_EURO_TECAJ_Dbl, 2)
            End If

            If x.Cijena_Popust_3 <> -1R Then
                x.Cijena_Popust_3 = mod_public_ROUND_DOUBLE(x.Cijena_Popust_3 / var_EURO_TECAJ_Dbl, 2)
            End If

            obj_Admin.DBase_Update_ARTIKLI(x)

        Next

    End Sub

    Public Sub mod_KONVERZIJA_EURO_Start_Conversion_POCETNA_PRIMKA(ByVal in_primka As cls_sklad_PRIMKA_MAIN_Item)

        Dim obj_settings_OLD_YEAR As cls_settings_dbase
        obj_settings_OLD_YEAR = New cls_settings_dbase()

        obj_settings_OLD_YEAR.DBase_HOST = mod_CONFIGURATION.var_Config_DBASE.DBase_HOST
        obj_settings_OLD_YEAR.DBase_USER = mod_CONFIGURATION.var_Config_DBASE.DBase_USER
        obj_settings_OLD_YEAR.DBase_PASSWORD = mod_CONFIGURATION.var_Config_DBASE.DBase_PASSWORD
        obj_settings_OLD_YEAR.CurrentBussinessYear = 2023
        obj_settings_OLD_YEAR.DBase_DBASE_NAME = DBNamePrefix & 2023

        obj_settings_OLD_YEAR.Recalculate_CONNECTION_STRING()

        Dim obj_Admin As cls_db_DATABASE
        obj_Admin = New cls_db_DATABASE(obj_settings_OLD_YEAR)

        Dim obj_primka_NEW As cls_sklad_PRIMKA_MAIN_Item
        obj_primka_NEW = New cls_sklad_PRIMKA_MAIN_Item

        Dim var_Iznos_PovratnaNaknada_Temp_KUNA As Double
        Dim var_Iznos_PovratnaNaknada_Temp_ROUND_KUNA As Double
        Dim var_Iznos_PovratnaNaknada_Temp_EURO As Double

        Dim var_Iznos_RABAT_PERCENT As Double

        Dim var_Iznos_Neto_Jedinicna_ROUND_KUNA As Double
        Dim var_Iznos_Neto_Kolicina_ROUND_KUNA As Double

        Dim var_Iznos_PDV_KUNA As Double

        Dim var_KOLICINA As Double
        Dim var_CIJENA_KUNA_NETO As Double

        Dim var_CIJENA_EURO_NETO As Double
        Dim var_CIJENA_KUNA_NETO_ROUND As Double

        Dim DTable_RESULT As DataTable
        ' Works on a copy of the input receipt's line table, so the caller's item keeps its kuna
        ' values, and the converted copy goes into a new item.
        DTable_RESULT = in_primka.SirovineList_DTable.Copy()

        For Each row As DataRow In DTable_RESULT.Rows

            ' The percentage read from gpdv_postotak is the rate used for PDV in the tax step
            ' below.
            var_Iznos_RABAT_PERCENT = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("gpdv_postotak"))

            var_KOLICINA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("ps_si_nabavljena_kolicina"))
            var_Iznos_PovratnaNaknada_Temp_KUNA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("ps_si_povratna_naknada"))

            var_CIJENA_KUNA_NETO = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("ps_si_cijena_osnovna_netto"))
            ' Each euro unit amount is rounded to two decimals before it is multiplied by the
            ' quantity, so line totals are built from the rounded unit values.
            var_Iznos_Neto_Jedinicna_ROUND_KUNA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("ps_added_jed_nab_cijena_neto")) ' CIJENA SA RABATOM BEZ PDV-A

            var_Iznos_PovratnaNaknada_Temp_EURO = mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(var_Iznos_PovratnaNaknada_Temp_KUNA)
            var_Iznos_PovratnaNaknada_Temp_ROUND_KUNA = mod_public_ROUND_DOUBLE(var_Iznos_PovratnaNaknada_Temp_EURO, 2)

            var_CIJENA_EURO_NETO = mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(var_CIJENA_KUNA_NETO)
            var_CIJENA_KUNA_NETO_ROUND = mod_public_ROUND_DOUBLE(var_CIJENA_EURO_NETO, 2)

            Dim var_Iznos_Neto_Jedinicna_EURO As Double
            var_Iznos_Neto_Jedinicna_EURO = mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(var_Iznos_Neto_Jedinicna_ROUND_KUNA)
            var_Iznos_Neto_Jedinicna_ROUND_KUNA = mod_public_ROUND_DOUBLE(var_Iznos_Neto_Jedinicna_EURO, 2)

            Dim var_Iznos_Neto_Ukupno_KUNA As Double
            ' Worked example: quantity 10 and a net unit price of 15.07 kn give 15.07 / 7.5345 ≈
            ' 2.0001, which rounds to 2.00 EUR, so the net total is 20.00.
            var_Iznos_Neto_Ukupno_KUNA = var_KOLICINA * var_Iznos_Neto_Jedinicna_ROUND_KUNA
            var_Iznos_Neto_Ukupno_KUNA = mod_public_ROUND_DOUBLE(var_Iznos_Neto_Ukupno_KUNA, 2)

            Dim var_Iznos_POV_NAKNADA_Ukupno_KUNA As Double
            var_Iznos_POV_NAKNADA_Ukupno_KUNA = var_KOLICINA * var_Iznos_PovratnaNaknada_Temp_ROUND_KUNA
            var_Iznos_POV_NAKNADA_Ukupno_KUNA = mod_public_ROUND_DOUBLE(var_Iznos_POV_NAKNADA_Ukupno_KUNA, 2)

            ' Continuing the example, a rate of 25 gives PDV of 20.00 × 25 / 100 = 5.00.
            var_Iznos_PDV_KUNA = mod_public_ROUND_DOUBLE(var_Iznos_Neto_Ukupno_KUNA * var_Iznos_RABAT_PERCENT / 100R, 2)

            Dim var_ITauETotal As Double
            ' Continuing the example, a unit deposit of 1.00 kn becomes 0.13 EUR, or 1.30 for ten
            ' units, so the line total is 20.00 + 5.00 + 1.30 = 26.30.
            var_ITauETotal = var_Iznos_Neto_Ukupno_KUNA + var_Iznos_PDV_KUNA + var_Iznos_POV_NAKNADA_Ukupno_KUNA
            var_ITauETotal = mod_public_ROUND_DOUBLE(var_ITauETotal, 2)

            ' The same rounded unit deposit is written to both deposit columns, so they agree
            ' after conversion.
            row("si_povratna_naknada") = var_Iznos_PovratnaNaknada_Temp_ROUND_KUNA
            row("ps_si_povratna_naknada") = var_Iznos_PovratnaNaknada_Temp_ROUND_KUNA

            row("ps_added_jed_nab_cijena_neto") = var_Iznos_Neto_Jedinicna_ROUND_KUNA
            row("ps_si_cijena_osnovna_netto") = var_CIJENA_KUNA_NETO_ROUND
            ' The discount total is converted directly from its stored value, not recomputed from
            ' the other columns.
            row("ps_added_rabat_ukupno") = mod_public_ROUND_DOUBLE(mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("ps_added_rabat_ukupno"))), 2)

            row("ps_tot_osnovica") = var_Iznos_Neto_Ukupno_KUNA
            row("ps_tot_povratna_naknada") = var_Iznos_POV_NAKNADA_Ukupno_KUNA
            row("ps_tot_pdv") = var_Iznos_PDV_KUNA
            row("ps_tot_ukupno") = var_ITauETotal

        Next

        ' The view is taken from the converted table, so the summing loop below reads the euro
        ' values.
        obj_primka_NEW.SirovineList_DTable = DTable_RESULT
        obj_primka_NEW.SirovineList_DView = obj_primka_NEW.SirovineList_DTable.DefaultView

        ' Identity, supplier, dates, note and posted flag are copied unchanged; only the amounts
        ' are rebuilt.
        obj_primka_NEW.ID = in_primka.ID
        obj_primka_NEW.RedniBrojUSistemu = in_primka.RedniBrojUSistemu

        obj_primka_NEW.Dobavljac = in_primka.Dobavljac

        obj_primka_NEW.Time = in_primka.Time
        obj_primka_NEW.Time_Knjizenja = in_primka.Time_Knjizenja
        obj_primka_NEW.Time_Dospijece = in_primka.Time_Dospijece

        obj_primka_NEW.Iznos_PovratnaNaknada = in_primka.Iznos_PovratnaNaknada

        obj_primka_NEW.Napomena = in_primka.Napomena

        obj_primka_NEW.Proknjizeno = in_primka.Proknjizeno

        ' The counters start at zero and are filled only from the converted lines, never from the
        ' kuna header.
        obj_primka_NEW.Iznos_Count_PovratnaNaknada = 0R
        obj_primka_NEW.Iznos_Count_Rabat = 0R
        obj_primka_NEW.Iznos_Count_Netto = 0R
        obj_primka_NEW.Iznos_Count_PDV = 0R
        obj_primka_NEW.Iznos_Count_Total = 0R

        ' Sums the already rounded line values, and rounds each total again afterwards to remove
        ' floating-point drift from the additions.
        For jj As Integer = 0 To obj_primka_NEW.SirovineList_DView.Count - 1

            obj_primka_NEW.Iznos_Count_PovratnaNaknada = obj_primka_NEW.Iznos_Count_PovratnaNaknada + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(obj_primka_NEW.SirovineList_DView(jj)("ps_tot_povratna_naknada"))
            obj_primka_NEW.Iznos_Count_Rabat = obj_primka_NEW.Iznos_Count_Rabat + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(obj_primka_NEW.SirovineList_DView(jj)("ps_added_rabat_ukupno"))
            obj_primka_NEW.Iznos_Count_Netto = obj_primka_NEW.Iznos_Count_Netto + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(obj_primka_NEW.SirovineList_DView(jj)("ps_tot_osnovica"))
            obj_primka_NEW.Iznos_Count_PDV = obj_primka_NEW.Iznos_Count_PDV + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(obj_primka_NEW.SirovineList_DView(jj)("ps_tot_pdv"))
            obj_primka_NEW.Iznos_Count_Total = obj_primka_NEW.Iznos_Count_Total + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(obj_primka_NEW.SirovineList_DView(jj)("ps_tot_ukupno"))

        Next

        obj_primka_NEW.Iznos_Count_PovratnaNaknada = mod_public_ROUND_DOUBLE(obj_primka_NEW.Iznos_Count_PovratnaNaknada, 2)
        obj_primka_NEW.Iznos_Count_Rabat = mod_public_ROUND_DOUBLE(obj_primka_NEW.Iznos_Count_Rabat, 2)
        obj_primka_NEW.Iznos_Count_Netto = mod_public_ROUND_DOUBLE(obj_primka_NEW.Iznos_Count_Netto, 2)
        obj_primka_NEW.Iznos_Count_PDV = mod_public_ROUND_DOUBLE(obj_primka_NEW.Iznos_Count_PDV, 2)
        obj_primka_NEW.Iznos_Count_Total = mod_public_ROUND_DOUBLE(obj_primka_NEW.Iznos_Count_Total, 2)

        ' The header amounts are set equal to the line sums, so the saved header matches its
        ' lines.
        obj_primka_NEW.Iznos_Netto = obj_primka_NEW.Iznos_Count_Netto
        obj_primka_NEW.Iznos_PDV = obj_primka_NEW.Iznos_Count_PDV
        obj_primka_NEW.Iznos_PovratnaNaknada = obj_primka_NEW.Iznos_Count_PovratnaNaknada
        obj_primka_NEW.Iznos_Total = obj_primka_NEW.Iznos_Count_Total

        ' Saves the whole rebuilt receipt, with its lines, to the year database through obj_Admin.
        obj_Admin.DBase_Skladiste_Update_PRIMKA_ALL(obj_primka_NEW)

    End Sub

    ''' <summary>
    ''' Returns the euro value rounded by mode. Each rounding mode turns a zero result into that
    ''' mode's smallest step, so a small price is never zero; without rounding, the value is
    ''' returned as given.
    ''' </summary>
    Private Function mod_KONVERZIJA_EURO___ZAOKRUZIVANJE(ByVal in_Val As Double, ByVal in_Enum As Enum_KONVERZIJA_TYPE) As Double

        Dim out_value As Double = in_Val

        Select Case in_Enum

            Case Enum_KONVERZIJA_TYPE.BEZ_ZAOKRUZIVANJA
                out_value = in_Val

            Case Enum_KONVERZIJA_TYPE.ZAOKRUZIVANJE_DESETICE
                out_value = mod_public_ROUND_DOUBLE(in_Val, 1)
                ' For example, 0.04 rounds to 0.0 and is raised to 0.1.
                If out_value = 0R Then out_value = 0.1R

            Case Enum_KONVERZIJA_TYPE.ZAOKRUZIVANJE_PEDESETICE

                Dim var_PRED_ZAOKRUZIVANJE_CIJELI As Double
                ' Splits the value into its whole part and its two-decimal fraction. For example,
                ' 12.80 gives 12 and 0.80.
                var_PRED_ZAOKRUZIVANJE_CIJELI = Math.Floor(in_Val)

                Dim var_PRED_ZAOKRUZIVANJE_DECIMAL As Double
                var_PRED_ZAOKRUZIVANJE_DECIMAL = mod_public_ROUND_DOUBLE(in_Val - var_PRED_ZAOKRUZIVANJE_CIJELI, 2)

                ' Fractions below 0.25 round down to the whole number, for example 12.20 becomes
                ' 12.
                If var_PRED_ZAOKRUZIVANJE_DECIMAL < 0.25 Then '00, do 25

                    ' Here a result of 0 becomes 0.50, so a small price never turns free, as in
                    ' the other modes.
                    out_value = var_PRED_ZAOKRUZIVANJE_CIJELI
                    If out_value = 0R Then out_value = 0.5R
                    Exit Select

                End If

                ' Fractions from 0.25 up to but not including 0.75 go to the half, for example
                ' 12.30 becomes 12.5.
                If var_PRED_ZAOKRUZIVANJE_DECIMAL >= 0.25 And var_PRED_ZAOKRUZIVANJE_DECIMAL < 0.75 Then '25 do 75

                    out_value = var_PRED_ZAOKRUZIVANJE_CIJELI + 0.5 'ZA CIJELI - 50 LIPA ZAOKRUZI PREMA DJELU NADOPUNE 00 PLUS 50
                    Exit Select

                End If

                ' Fractions of 0.75 and above go up to the next whole number, for example 12.80
                ' becomes 13.
                out_value = var_PRED_ZAOKRUZIVANJE_CIJELI + 1 'DO 100


            Case Enum_KONVERZIJA_TYPE.ZAOKRUZIVANJE_CIJELI_BROJ

                ' CInt rounds halves to the even number, so 2.5 becomes 2 and 3.5 becomes 4. A
                ' value outside the Integer range raises an overflow error, and 0.4 becomes 0 and
                ' then 1.
                out_value = CInt(in_Val)
                If out_value = 0R Then out_value = 1R

        End Select

        Return out_value

    End Function

    ''' <summary>
    ''' Divides six amount columns of every OTVORENI_RACUNI_STAVKE row by the rate, with no filter.
    ''' Each run divides again, so the values are only in euro after exactly one run.
    ''' </summary>
    Public Sub mod_KONVERZIJA_EURO_Convert_OTVORENI_RACUNI()

        Dim obj_settings_OLD_YEAR As cls_settings_dbase
        obj_settings_OLD_YEAR = New cls_settings_dbase()

        obj_settings_OLD_YEAR.DBase_HOST = mod_CONFIGURATION.var_Config_DBASE.DBase_HOST
        obj_settings_OLD_YEAR.DBase_USER = mod_CONFIGURATION.var_Config_DBASE.DBase_USER
        obj_settings_OLD_YEAR.DBase_PASSWORD = mod_CONFIGURATION.var_Config_DBASE.DBase_PASSWORD
        obj_settings_OLD_YEAR.CurrentBussinessYear = 2023
        obj_settings_OLD_YEAR.DBase_DBASE_NAME = DBNamePrefix & 2023

        obj_settings_OLD_YEAR.Recalculate_CONNECTION_STRING()

        Dim obj_Admin As cls_db_DATABASE
        obj_Admin = New cls_db_DATABASE(obj_settings_OLD_YEAR)

        'MAKE UPDATE

        Dim str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_cijena_bez_popusta As String = "UPDATE OTVORENI_RACUNI_STAVKE SET wkss_cijena_bez_popusta = wkss_cijena_bez_popusta / 7.5345"

        ' The rate is a literal in these scripts, so changing var_EURO_TECAJ_Dbl does not affect
        ' them.
        Dim str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_cijena As String = "UPDATE OTVORENI_RACUNI_STAVKE SET wkss_cijena = wkss_cijena / 7.5345"
        Dim str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_pdv As String = "UPDATE OTVORENI_RACUNI_STAVKE SET wkss_pdv = wkss_pdv / 7.5345"
        Dim str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_pnp As String = "UPDATE OTVORENI_RACUNI_STAVKE SET wkss_pnp = wkss_pnp / 7.5345"
        Dim str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_iznos_bez_popusta As String = "UPDATE OTVORENI_RACUNI_STAVKE SET wkss_iznos_bez_popusta = wkss_iznos_bez_popusta / 7.5345"
        Dim str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_iznos As String = "UPDATE OTVORENI_RACUNI_STAVKE SET wkss_iznos = wkss_iznos / 7.5345"

        ' The scripts run one by one with no shared transaction, so a failure partway through
        ' leaves some columns divided and others not.
        obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_cijena_bez_popusta)

        obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_cijena)
        obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_pdv)
        obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_pnp)
        obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_iznos_bez_popusta)
        obj_Admin.DBase_EXECUTE_SQL_SCRIPT(str_UPDATE_OTVORENI_RACUNI_STAVKE_wkss_iznos)

    End Sub

    ''' <summary>
    ''' Asks for a new automatic float amount in euro when one is set, and saves it to the
    ''' configuration file.
    ''' </summary>
    Public Sub mod_KONVERZIJA_EURO_Set_NOVI_POLOG()

        ' -1 and 0 both mean no automatic float is set, so nothing is asked.
        If varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = -1R Then
        Else

            If varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = 0R Then
                'NIKAD NECE BITI AUTOMATSKO NAMJESTANJE POLOGA, NEMA POTREBE
            Else

                Dim str_MSG As String = "TRENUTNA POSTAVKA AUTOMATSKOG POLOGA U BLUE POS SUSTAVU IMA POSTAVLJENU VRIJEDNOST "
                ' Shows the current amount with thousands separators and two decimals, for example
                ' 1500 becomes 1,500.00 in a culture that uses a comma as the group separator.
                str_MSG = str_MSG & varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI.ToString("####,##0.00") & " KUNA. "
                str_MSG &= vbCrLf
                str_MSG &= "UNESITE NOVU VRIJEDNOST AUTOMATSKOG POLOGA U EUR-IMA."

                Dim obj_Msg As frm_Pub_MESSAGEBOX
                obj_Msg = New frm_Pub_MESSAGEBOX(str_MSG, Enum_MessageBox.MSG_INFO)
                obj_Msg.ShowDialog()

                Dim var_NEW_POLOG As Double
                ' The -1 passed in here is treated like 0 by the check below: neither value is
                ' saved.
                var_NEW_POLOG = mod_Input_INSERT_DOUBLE(-1R, "UNESITE NOVU VRIJEDNOST AUTOMATSKOG POLOGA U EUR-IMA", False)

                ' A cancelled entry keeps the old kuna value unchanged.
                If var_NEW_POLOG <> var_Enum_KEYBOARD_NR_CANCELED Then
                    If var_NEW_POLOG <> 0R And var_NEW_POLOG <> -1R Then

                        varConfig_RAD_OSNOVNO.varConfig_POLOG_AUTOMATSKI = var_NEW_POLOG

                        ' The setting is written back to disk straight away, so the new euro value
                        ' is kept after a restart.
                        modFile_SaveObject_Serialized(varConfig_RAD_OSNOVNO, app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Osnovno)

                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Rounding modes chosen in the conversion dialog. Their values start at 1, so the default 0
    ''' matches none of them.
    ''' </summary>
    Public Enum Enum_KONVERZIJA_TYPE As Integer

        BEZ_ZAOKRUZIVANJA = 1
        ZAOKRUZIVANJE_DESETICE = 2
        ZAOKRUZIVANJE_PEDESETICE = 3
        ZAOKRUZIVANJE_CIJELI_BROJ = 4

    End Enum

    Public Enum Enum_Valuta As Integer

        KUNA = 1
        EURO = 2

    End Enum

End Module
