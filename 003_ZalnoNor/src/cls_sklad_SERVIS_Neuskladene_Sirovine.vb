''' <summary>
''' Builds per-Sirovina rows in Result_DTable and sums them into the Count_ fields.
''' Insert_New_SirovinaInfo turns one cls_sklad_REPORT_Sirovina_Info_Full into a row with a signed
''' and an absolute RAZLIKA, and Recalculate_TOTALS then reads the rows back by column name and
''' rebuilds every counter. Both methods catch any exception and write it to the error log instead
''' of rethrowing, so a failure shows up only as a missing row or partial totals.
''' </summary>
Public Class cls_sklad_SERVIS_Neuskladene_Sirovine

    ''' <summary>
    ''' The table comes from the empty template when the object is built, so rows can be added at
    ''' once; Result_DView is not set here.
    ''' </summary>
    Public Result_DTable As DataTable = mod_datatables_empty_Get_NEUSKLADENE_SIROVINE()
    Public Result_DView As DataView
    'Counters
    Public Count_NABAVA As Double
    Public Count_UTROSAK_RACUNI As Double
    Public Count_UTROSAK_IZDATNICE As Double
    Public Count_UTROSAK_OTPISI As Double
    Public Count_UTROSAK_INVENTURE As Double
    Public Count_UTROSAK As Double
    Public Count_STANJE_SKLADISTA As Double
    Public Count_RAZLIKA_TOTAL As Double
    Public Count_RAZLIKA_MINUS As Double
    Public Count_RAZLIKA_PLUS As Double
    Public Count_SIROVINE_COUNT_TOTAL As Integer
    Public Count_SIROVINE_COUNT_USKLADENI As Integer
    Public Count_SIROVINE_COUNT_NEUSKLADENI As Integer
    'SORT & FILTER
    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public Filter_Main_Index As Integer
    Public Filter_Main_Description As String

    ''' <summary>
    ''' Adds one row per call and never checks for a Sirovina that is already there, so two calls
    ''' for the same item give two rows, and both are counted in the totals.
    ''' </summary>
    Public Sub Insert_New_SirovinaInfo(inObj As cls_sklad_REPORT_Sirovina_Info_Full)
        Try
            Dim var_count_NABAVA As Double = inObj.v_kartica_Ulaz_UKUPNO
            ' PROD, INV, IZD and OTP are stored in the row, but none of them enters RAZLIKA below.
            Dim var_count_PROD As Double = inObj.var_Period_Prodaja_UKUPNO
            Dim var_count_INV As Double = inObj.var_Period_Inventura_UKUPNO
            Dim var_count_IZD As Double = inObj.var_Period_Izdatnice_UKUPNO
            Dim var_count_OTP As Double = inObj.var_Period_Otpis_UKUPNO
            Dim var_count_UTR As Double = inObj.v_kartica_Izlaz_UKUPNO
            Dim var_STANJE As Double = inObj.v_kartica_End_UKUPNO
            'RAZLIKA
            Dim var_RAZLIKA_tello As Double = var_count_NABAVA - var_count_UTR - var_STANJE
            var_RAZLIKA_tello = mod_public_ROUND_DOUBLE(var_RAZLIKA_tello, 2)
            Dim var_RAZLIKA_abs As Double = System.Math.Abs(var_RAZLIKA_tello)
            'DTABLE
            Me.Result_DTable.Rows.Add(inObj.SirovinaObj.ID, inObj.SirovinaObj.Sifra, inObj.SirovinaObj.Naziv, _
                                      inObj.SirovinaObj.JMJ, inObj.SirovinaObj.GrupaSir_ID, _
                                      inObj.SirovinaObj.Kategorija_ID, inObj.SirovinaObj.MinKolicina, inObj.SirovinaObj.PovratnaNaknada, inObj.SirovinaObj.Kalo, inObj.SirovinaObj.Kategorija_Naziv, _
                                      inObj.SirovinaObj.GrupaSir_Naziv, var_count_NABAVA, _
                                      var_count_PROD, var_count_INV, var_count_IZD, _
                                      var_count_OTP, var_count_UTR, _
                                      var_STANJE, var_RAZLIKA_tello, var_RAZLIKA_abs)
        Catch ex As Exception
            ' The numeric prefix tells this log entry apart from the one in Recalculate_TOTALS; no
            ' row is added.
            mod_log_ErrorFileWrite("450870112" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds every counter from the rows currently in the table, so call it after the inserts
    ''' and again after any change to the rows.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Dim var_count_NABAVA As Double
        Dim var_count_UTR_NARUD As Double
        Dim var_count_UTR_IZD As Double
        Dim var_count_UTR_OTP As Double
        Dim var_count_UTR_INV As Double
        Dim var_count_UTR As Double
        Dim var_STANJE As Double
        Dim var_RAZLIKA_tello As Double
        '______________________________________
        Try
            ' Everything is zeroed first so that repeated calls don't add onto earlier totals.
            Count_NABAVA = 0
            Count_UTROSAK_RACUNI = 0
            Count_UTROSAK_IZDATNICE = 0
            Count_UTROSAK_OTPISI = 0
            Count_UTROSAK_INVENTURE = 0
            Count_UTROSAK = 0
            Count_STANJE_SKLADISTA = 0
            Count_RAZLIKA_TOTAL = 0
            Count_RAZLIKA_MINUS = 0
            Count_RAZLIKA_PLUS = 0
            Count_SIROVINE_COUNT_TOTAL = 0
            Count_SIROVINE_COUNT_USKLADENI = 0
            Count_SIROVINE_COUNT_NEUSKLADENI = 0
            For Each loopDR As DataRow In Me.Result_DTable.Rows
                var_count_NABAVA = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("count_NABAVA"))
                var_count_UTR_NARUD = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_UTROSAK_RACUNI"))
                var_count_UTR_IZD = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_UTROSAK_IZDATNICE"))
                var_count_UTR_OTP = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_UTROSAK_OTPISI"))
                var_count_UTR_INV = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_UTROSAK_INVENTURE"))
                var_count_UTR = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_UTROSAK"))
                var_STANJE = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_STANJE_SKLADISTA"))
                var_RAZLIKA_tello = mod_convert_data_DB_To_APP_Get_DOUBLE(loopDR.Item("Count_RAZLIKA"))
                '
                Count_NABAVA += var_count_NABAVA
                Count_UTROSAK_RACUNI += var_count_UTR_NARUD
                Count_UTROSAK_IZDATNICE += var_count_UTR_IZD
                Count_UTROSAK_OTPISI += var_count_UTR_OTP
                Count_UTROSAK_INVENTURE += var_count_UTR_INV
                Count_UTROSAK += var_count_UTR
                Count_STANJE_SKLADISTA += var_STANJE
                '___________RAZLIKA
                Count_RAZLIKA_TOTAL += var_RAZLIKA_tello
                ' The signed RAZLIKA alone decides the class: below zero adds to MINUS and above
                ' zero to PLUS, both counted as NEUSKLADENI, while exactly zero counts as
                ' USKLADENI. Rows of 2, -2 and 0 give PLUS 2, MINUS -2, TOTAL 0, two NEUSKLADENI
                ' and one USKLADENI.
                If var_RAZLIKA_tello < 0 Then
                    Count_RAZLIKA_MINUS += var_RAZLIKA_tello
                    Count_SIROVINE_COUNT_NEUSKLADENI += 1
                ElseIf var_RAZLIKA_tello > 0 Then
                    Count_RAZLIKA_PLUS += var_RAZLIKA_tello
                    Count_SIROVINE_COUNT_NEUSKLADENI += 1
                Else
                    Count_SIROVINE_COUNT_USKLADENI += 1
                End If
                ' Once the loop finishes, TOTAL equals USKLADENI plus NEUSKLADENI.
                Count_SIROVINE_COUNT_TOTAL += 1
            Next
            'round
            Count_NABAVA = mod_public_ROUND_DOUBLE(Count_NABAVA, 2)
            Count_UTROSAK_RACUNI = mod_public_ROUND_DOUBLE(Count_UTROSAK_RACUNI, 2)
            Count_UTROSAK_IZDATNICE = mod_public_ROUND_DOUBLE(Count_UTROSAK_IZDATNICE, 2)
            Count_UTROSAK_OTPISI = mod_public_ROUND_DOUBLE(Count_UTROSAK_OTPISI, 2)
            Count_UTROSAK_INVENTURE = mod_public_ROUND_DOUBLE(Count_UTROSAK_INVENTURE, 2)
            Count_UTROSAK = mod_public_ROUND_DOUBLE(Count_UTROSAK, 2)
            Count_STANJE_SKLADISTA = mod_public_ROUND_DOUBLE(Count_STANJE_SKLADISTA, 2)
            Count_RAZLIKA_TOTAL = mod_public_ROUND_DOUBLE(Count_RAZLIKA_TOTAL, 2)
            Count_RAZLIKA_MINUS = mod_public_ROUND_DOUBLE(Count_RAZLIKA_MINUS, 2)
            Count_RAZLIKA_PLUS = mod_public_ROUND_DOUBLE(Count_RAZLIKA_PLUS, 2)
        Catch ex As Exception
            ' After an exception the counters keep the partial values they had reached.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("450870113" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
