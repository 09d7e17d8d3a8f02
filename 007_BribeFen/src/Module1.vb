''' <summary>
''' Generates random demo data for tips on receipts, and checks a dotted numeric code. Each
''' Get_NAPOJNICA_ function makes its own draws from the shared RandomClass. Together they decide
''' whether a tip is given and how large it is, whether it was fiscalized, whether it is delivered
''' later, when it was processed and which payment method it used. The payment choice also reads the
''' shared Current_MAIN_object.DataTable_Placanje. The module has no fields of its own, so the
''' functions need no particular call order.
''' </summary>
Public Module Module1

    Public Enum Enum_TIP_FISKALIZACIJE
        BEZ_FISKALIZACIJE = -1
        FISKALIZACIJA_1 = 1
        FISKALIZACIJA_2 = 2
    End Enum

    Public Function GetRandom_Fisk2ID() As String
        ' The six-digit ID is only drawn from RandomClass; nothing here checks it against IDs
        ' already issued.
        Return RandomClass.Next(100000, 999999).ToString
    End Function

    Public Function KPD_Sifra_OK(ByVal in_sifra As String) As Boolean
        Try
            Dim mDioSifre() As String = in_sifra.Split(".")
            If mDioSifre(0).Length <> 2 Or mDioSifre(1).Length <> 2 Or mDioSifre(2).Length <> 2 Then
                Return False
            End If
            If IsNumeric(mDioSifre(0)) = False Or IsNumeric(mDioSifre(1)) = False Or IsNumeric(mDioSifre(2)) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function Get_NAPOJNICA_DEMO(ByVal in_iznos_racuna As Double) As Double
        Dim da_ili_ne As Integer
        Dim koliko As Integer
        ' These are two independent draws: the first decides whether any tip is given (below 50),
        ' and the second picks the percentage bucket.
        da_ili_ne = RandomClass.Next(0, 100)
        koliko = RandomClass.Next(0, 100)
        Dim napojnica As Double = 0.0
        If da_ili_ne < 50 Then
            ' Draws 0–29 give 10%, 30–59 give 20% and the rest give 30%; for example, a bill of
            ' 45.67 at 20% gives 9.134, returned as 9.13.
            If koliko < 30 Then
                napojnica = in_iznos_racuna * 10 / 100
            ElseIf koliko < 60 Then
                napojnica = in_iznos_racuna * 20 / 100
            Else
                napojnica = in_iznos_racuna * 30 / 100
            End If
        Else
            napojnica = 0.0
        End If
        ' Math.Round defaults to rounding half to even, so 0.125 becomes 0.12.
        Return Math.Round(napojnica, 2)
    End Function

    Public Function Get_NAPOJNICA_FISKALIZIRANO() As Boolean
        Dim r_da_ne As Integer
        r_da_ne = RandomClass.Next(0, 100)
        ' Draws below 90 report the tip as fiscalized.
        If r_da_ne < 90 Then
            Return True
        End If
        Return False
    End Function

    Public Function Get_NAPOJNICA_NAKNADNA_DOSTAVA() As Boolean
        Dim r_da_ne As Integer
        r_da_ne = RandomClass.Next(0, 100)
        ' This uses the same threshold as the fiscalization check but inverted: only draws of 90
        ' and above report a later delivery.
        If r_da_ne < 90 Then
            Return False
        End If
        Return True
    End Function

    Public Function Get_NAPOJNICA_VRIJEME_OBRADE(ByVal in_date As DateTime) As DateTime
        ' The processing time is always exactly one minute after the given time.
        Return in_date.AddMinutes(1)
    End Function

    Public Function Get_NAPOJNICA_Placanje(ByVal inObj As cls_temp_racun) As cls_temp_get_result
        Try
            Dim result As New cls_temp_get_result
            ' Draws below 80 keep the receipt's own payment method; higher draws pick one from the
            ' payment table instead.
            Dim rr As Integer = RandomClass.Next(0, 100)
            If rr < 80 Then
                result.ResultID = inObj.Racun_Placanje_ID
                result.ResultName = inObj.Racun_Placanje_Name
                result.Result_SubID = inObj.Racun_Placanje_MainCategory_ID
            Else
                Dim rows As Integer = Current_MAIN_object.DataTable_Placanje.Rows.Count
                ' An empty payment table yields -1, "" and -1 as a marker for no payment method.
                If rows = 0 Then
                    result.ResultID = -1
                    result.ResultName = ""
                    result.Result_SubID = -1
                ElseIf rows = 1 Then
                    result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_id_pk"))
                    result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_name"))
                    result.Result_SubID = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_category_fk"))
                Else
                    Dim rr_other As Integer = RandomClass.Next(0, 100)
                    ' With several rows, draws above 30 take the first row and the rest pick a
                    ' random row.
                    If rr_other > 30 Then
                        result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_id_pk"))
                        result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_name"))
                        result.Result_SubID = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_category_fk"))
                    Else
                        ' The pick repeats while the row's np_category_fk is 4, so this branch
                        ' never returns category 4, although the first-row branches can.
                        Do
                            Dim r_ID As Integer = RandomClass.Next(0, rows)
                            If r_ID = rows Then
                                r_ID -= 1
                            End If
                            result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(r_ID).Item("np_id_pk"))
                            result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(r_ID).Item("np_name"))
                            result.Result_SubID = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(r_ID).Item("np_category_fk"))
                        Loop While result.Result_SubID = 4
                    End If
                End If
            End If
            Return result
        Catch ex As Exception
            ' Errors are shown to the user and Nothing is returned, so the caller must test for
            ' Nothing before reading the result.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

End Module
