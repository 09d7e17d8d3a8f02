''' <summary>
''' Picks random rows from the lookup tables held in Current_MAIN_object: payment methods,
''' DataTable_Konobari, DataTable_Stolovi, DataTable_Kase and DataTable_Tvrtke. It also finds the
''' first row of DataTable_Narucitelji for a given company ID. Each single pick returns a
''' cls_temp_get_result, with ID -1 and an empty name when its table has no rows. The payment picks
''' skip categories: the random branch of the single pick redraws past category 4, and the split
''' over several methods excludes 4, 5 and 7, using the private counter to decide whether a split,
''' and a third method, is possible. Every public function catches any exception, shows it in an
''' error dialog and returns Nothing, so callers must check for Nothing.
''' </summary>
Public Module mod_main_object


    ''' <summary>
    ''' Shared state for every function in this module: each reads its tables from this object, so
    ''' it must be assigned before any call. If it is Nothing, the resulting exception is caught and
    ''' the function returns Nothing.
    ''' </summary>
    Public Current_MAIN_object As cls_temp_data_all

    ''' <summary>
    ''' Returns one payment row as ID, name and category. An empty table gives ID -1 and SubID -1,
    ''' and a single row is always returned. With more rows, a draw above 30 returns row 0, while a
    ''' draw from 0 to 30 picks a random row whose category is not 4.
    ''' </summary>
    Public Function mod_main_object_Get_NACIN_PLACANJA() As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Placanje.Rows.Count

            If TmCount = 0 Then
                TmpTemp_cls_temp_get_result.ResultID = -1
                TmpTemp_cls_temp_get_result.ResultName = ""
                TmpTemp_cls_temp_get_result.Result_SubID = -1
            ElseIf TmCount = 1 Then
                TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_id_pk"))
                TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_name"))
                ' Result_SubID holds np_category_fk, read through the text converter; it is the
                ' value the loop below compares with 4.
                TmpTemp_cls_temp_get_result.Result_SubID = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_category_fk"))
            Else
                Dim TmpSize As Integer
                ' This draw is taken once per call and only chooses between the first row and a
                ' random row; the row index is drawn separately.
                TmpSize = RandomClass.Next(0, 100)
                If TmpSize > 30 Then
                    TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_id_pk"))
                    TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_name"))
                    TmpTemp_cls_temp_get_result.Result_SubID = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_category_fk"))
                Else
                    ' Redraws a row index until the chosen row's category differs from 4. A
                    ' category 4 row can still be returned by the single-row and first-row
                    ' branches above.
                    Do
                        TmpSize = RandomClass.Next(0, TmCount)
                        ' Clamps the index to the last row should Next return its upper bound, so
                        ' Rows(TmpSize) stays in range.
                        If TmpSize = TmCount Then TmpSize = TmCount - 1
                        TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSize)("np_id_pk"))
                        TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(TmpSize)("np_name"))
                        TmpTemp_cls_temp_get_result.Result_SubID = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(TmpSize)("np_category_fk"))
                    Loop Until TmpTemp_cls_temp_get_result.Result_SubID <> 4
                End If
            End If
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            ' ex.ToString includes the stack trace, shown in a modal dialog before Nothing is
            ' returned.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Always returns the first payment row, whatever its category. Result_SubID is not set here,
    ''' unlike in the random pick above.
    ''' </summary>
    Public Function mod_main_object_Get_NACIN_PLACANJA_DEFAULT() As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Placanje.Rows.Count
            If TmCount = 0 Then
                TmpTemp_cls_temp_get_result.ResultID = -1
                TmpTemp_cls_temp_get_result.ResultName = ""
            Else
                TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_id_pk"))
                TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0)("np_name"))
            End If
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Splits inTotal over two payment methods, or three in about 30 of 100 calls when at least three
    ''' eligible methods exist. The result is a new table with one row per method. Because the last
    ''' part is the remainder, the parts add back to inTotal apart from rounding.
    ''' </summary>
    Public Function mod_main_object_Get_NACINI_PLACANJA_TOTAL(ByVal inTotal As Double) As DataTable
        Try
            ' Built fresh on each call; the column order is the order Rows.Add fills by position
            ' at the end.
            Dim TmpDataTable__Placanje_Temp_Result As New DataTable

            TmpDataTable__Placanje_Temp_Result.Columns.Add("Placanje_ID", Type.GetType("System.Int32"))
            TmpDataTable__Placanje_Temp_Result.Columns.Add("Placanje_Name", Type.GetType("System.String"))
            TmpDataTable__Placanje_Temp_Result.Columns.Add("Placanje_Sys_ID", Type.GetType("System.Int32"))
            TmpDataTable__Placanje_Temp_Result.Columns.Add("Placanje_Total", Type.GetType("System.Double"))


            ' An empty payment list has no eligible rows, so the check below throws. The caller
            ' then gets Nothing.
            Dim TmpCountNC As Integer = Current_MAIN_object.DataTable_Placanje.Rows.Count
            Dim TmpSizeNC As Integer

            Dim TmpCounter As Integer = 0

            Dim TmpP1 As Integer = -1
            Dim TmpP1_SysID As Integer = -1
            Dim TmpP1_Name As String = ""

            Dim TmpP2 As Integer = -1
            Dim TmpP2_SysID As Integer = -1
            Dim TmpP2_Name As String = ""

            Dim TmpP3 As Integer = -1
            Dim TmpP3_SysID As Integer
            Dim TmpP3_Name As String = ""


            Dim TmpVSysID As Integer = -1
            Dim TmpVNCID As Integer = -1
            Dim TmpVNCName As String = ""

            ' The eligible count is taken once, before any draw. It decides both whether a split
            ' can be made at all and whether a third method may be drawn.
            Dim TmpEligibleNC As Integer = mod_main_object_Count_Split_Eligible()
            If TmpEligibleNC < 2 Then Throw New InvalidOperationException("Za podjelu su potrebna barem dva načina plaćanja.")

            'first
Fv1:
            ' Draws over all rows, not only eligible ones; a rejected row sends control back to
            ' Fv1 for another draw.
            TmpSizeNC = RandomClass.Next(0, TmpCountNC)
            If TmpSizeNC = TmpCountNC Then TmpSizeNC = TmpCountNC - 1
            TmpVNCID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_id_pk"))
            TmpVSysID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_category_fk"))
            TmpVNCName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_name"))


            ' Categories 4, 5 and 7 are never used in a split. Fewer than two eligible rows throw
            ' before the first draw, and a third method is drawn only when three eligible rows
            ' exist.
            If TmpVSysID <> 4 And TmpVSysID <> 5 And TmpVSysID <> 7 Then
                TmpP1 = TmpVNCID
                TmpP1_SysID = TmpVSysID
                TmpP1_Name = TmpVNCName
                TmpCounter = TmpCounter + 1
            Else
                GoTo Fv1
            End If

            'second
Fv2:
            TmpSizeNC = RandomClass.Next(0, TmpCountNC)
            If TmpSizeNC = TmpCountNC Then TmpSizeNC = TmpCountNC - 1
            TmpVNCID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_id_pk"))
            TmpVSysID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_category_fk"))
            TmpVNCName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_name"))


            ' Rejects the first method's np_id_pk as well as categories 4, 5 and 7, so the two
            ' split rows always name different methods; a rejection loops back to Fv2.
            If TmpVNCID <> TmpP1 And TmpVSysID <> 4 And TmpVSysID <> 5 And TmpVSysID <> 7 Then
                TmpP2 = TmpVNCID
                TmpP2_SysID = TmpVSysID
                TmpP2_Name = TmpVNCName
                TmpCounter = TmpCounter + 1
            Else
                GoTo Fv2
            End If


            'if 3 paymets
            Dim IfP3 As Boolean = False
            ' A value below 30 is 30 of the 100 possible results, so about 30% of splits use three
            ' methods when three eligible methods exist.
            Dim TmpS333 As Integer = RandomClass.Next(0, 100)
            If TmpS333 < 30 And TmpEligibleNC >= 3 Then IfP3 = True

            If IfP3 Then
Fv3:
                TmpSizeNC = RandomClass.Next(0, TmpCountNC)
                If TmpSizeNC = TmpCountNC Then TmpSizeNC = TmpCountNC - 1
                TmpVNCID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_id_pk"))
                TmpVSysID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_category_fk"))
                TmpVNCName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(TmpSizeNC)("np_name"))


                ' The third pick must differ from both earlier IDs. Accepting it brings TmpCounter
                ' to 3, which selects the three-part calculation below.
                If TmpVNCID <> TmpP1 And TmpVNCID <> TmpP2 And TmpVSysID <> 4 And TmpVSysID <> 5 And TmpVSysID <> 7 Then
                    TmpP3 = TmpVNCID
                    TmpP3_SysID = TmpVSysID
                    TmpP3_Name = TmpVNCName
                    TmpCounter = TmpCounter + 1
                Else
                    GoTo Fv3
                End If
            End If

            'calculate
            Dim TmpGB As Integer
            Dim TmpP1_Part As Double
            Dim TmpP2_Part As Double
            Dim TmpP3_Part As Double

            ' The first part is inTotal divided by a drawn divisor and rounded to two places; for
            ' inTotal 100 and divisor 3 it is 33.33.
            TmpGB = RandomClass.Next(2, 5)
            TmpP1_Part = inTotal / TmpGB
            TmpP1_Part = Math.Round(TmpP1_Part, 2)

            ' TmpCounter is 2 or 3 here, one for each method accepted above.
            If TmpCounter = 2 Then
                'two payemnt 
                TmpP2_Part = inTotal - TmpP1_Part
                ' The second part is the remainder. For 100 with a first part of 33.33 it is
                ' 66.67, so the two rows add back to 100.
                TmpP2_Part = Math.Round(TmpP2_Part, 2)

                TmpP3_Part = 0
            Else
                'three payment
                TmpGB = RandomClass.Next(2, 5)
                ' With three methods, a second divisor splits what is left after the first part.
                ' For inTotal 100 and divisors 2 and 4, the parts are 50 and 12.5, and the
                ' remainder of 37.5 goes to the third method.
                TmpP2_Part = (inTotal - TmpP1_Part) / TmpGB
                TmpP2_Part = Math.Round(TmpP2_Part, 2)

                TmpP3_Part = inTotal - TmpP1_Part - TmpP2_Part
                TmpP3_Part = Math.Round(TmpP3_Part, 2)

            End If


            ' Rows are added in pick order, and the third row only when a third method was
            ' accepted, so the table holds two or three rows.
            TmpDataTable__Placanje_Temp_Result.Rows.Add(TmpP1, TmpP1_Name, TmpP1_SysID, TmpP1_Part)
            TmpDataTable__Placanje_Temp_Result.Rows.Add(TmpP2, TmpP2_Name, TmpP2_SysID, TmpP2_Part)
            If TmpCounter = 3 Then TmpDataTable__Placanje_Temp_Result.Rows.Add(TmpP3, TmpP3_Name, TmpP3_SysID, TmpP3_Part)


            Return TmpDataTable__Placanje_Temp_Result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Counts payment rows whose category is not 4, 5 or 7, the same test the draws apply. It has
    ''' no error handling of its own and is called from inside the split's Try block.
    ''' </summary>
    Private Function mod_main_object_Count_Split_Eligible() As Integer
        Dim TmpN As Integer = 0
        For Each TmpRow As DataRow In Current_MAIN_object.DataTable_Placanje.Rows
            Dim TmpSys As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(TmpRow("np_category_fk"))
            If TmpSys <> 4 And TmpSys <> 5 And TmpSys <> 7 Then TmpN = TmpN + 1
        Next
        Return TmpN
    End Function

    ''' <summary>
    ''' Picks a random row of DataTable_Konobari. The same pattern serves DataTable_Stolovi,
    ''' DataTable_Kase and DataTable_Tvrtke below; unlike the payment picks, there is no category
    ''' filter and no index clamp.
    ''' </summary>
    Public Function mod_main_object_Get_KONOBAR() As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Konobari.Rows.Count
            If TmCount = 0 Then
                TmpTemp_cls_temp_get_result.ResultID = -1
                TmpTemp_cls_temp_get_result.ResultName = ""
            Else
                Dim TmpSize As Integer
                TmpSize = RandomClass.Next(0, TmCount)
                TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Konobari.Rows(TmpSize)("kn_id_pk"))
                TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Konobari.Rows(TmpSize)("kn_name"))
            End If
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    Public Function mod_main_object_Get_STOL() As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Stolovi.Rows.Count
            If TmCount = 0 Then
                TmpTemp_cls_temp_get_result.ResultID = -1
                TmpTemp_cls_temp_get_result.ResultName = ""
            Else
                Dim TmpSize As Integer
                TmpSize = RandomClass.Next(0, TmCount)
                TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Stolovi.Rows(TmpSize)("st_id_pk"))
                TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Stolovi.Rows(TmpSize)("st_name"))
            End If
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    Public Function mod_main_object_Get_KASA() As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Kase.Rows.Count
            If TmCount = 0 Then
                TmpTemp_cls_temp_get_result.ResultID = -1
                TmpTemp_cls_temp_get_result.ResultName = ""
            Else
                Dim TmpSize As Integer
                TmpSize = RandomClass.Next(0, TmCount)
                TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Kase.Rows(TmpSize)("ks_id_pk"))
                TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Kase.Rows(TmpSize)("ks_name"))
            End If
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Besides ID and name, this pick fills ResultSubName from tv_oib; the other picks in this
    ''' module never set it.
    ''' </summary>
    Public Function mod_main_object_Get_TVRTKA() As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Tvrtke.Rows.Count
            If TmCount = 0 Then
                TmpTemp_cls_temp_get_result.ResultID = -1
                TmpTemp_cls_temp_get_result.ResultName = ""
            Else
                Dim TmpSize As Integer
                TmpSize = RandomClass.Next(0, TmCount)
                TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Tvrtke.Rows(TmpSize)("tv_id_pk"))
                TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Tvrtke.Rows(TmpSize)("tv_ime"))
                TmpTemp_cls_temp_get_result.ResultSubName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Tvrtke.Rows(TmpSize)("tv_oib"))
            End If
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Scans DataTable_Narucitelji in row order and returns the first row whose na_tvrtka_fk equals
    ''' TvrtkaID. With no match, or an empty table, the preset ID -1 and empty name are returned.
    ''' </summary>
    Public Function mod_main_object_Get_OSOBA(ByVal TvrtkaID As Integer) As cls_temp_get_result
        Try
            Dim TmpTemp_cls_temp_get_result As New cls_temp_get_result
            TmpTemp_cls_temp_get_result.ResultID = -1
            TmpTemp_cls_temp_get_result.ResultName = ""
            Dim TmCount As Integer
            TmCount = Current_MAIN_object.DataTable_Narucitelji.Rows.Count
            Dim i As Integer
            For i = 0 To TmCount - 1 Step 1
                If TvrtkaID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Narucitelji.Rows(i)("na_tvrtka_fk")) Then
                    TmpTemp_cls_temp_get_result.ResultID = mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Narucitelji.Rows(i)("na_id_pk"))
                    TmpTemp_cls_temp_get_result.ResultName = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Narucitelji.Rows(i)("na_ime"))
                    Exit For
                End If
            Next
            Return TmpTemp_cls_temp_get_result
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function


End Module
