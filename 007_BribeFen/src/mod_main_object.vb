''' <summary>
''' Picks sample values from the lookup tables held in the shared Current_MAIN_object: payment
''' methods, employees, cash registers, companies and a company's contact person. Most pickers draw
''' a random row through mod_public_variables.RandomClass and return a cls_temp_get_result with an
''' ID and a name, using -1 and an empty name when the source table has no rows. The payment split
''' instead returns a small DataTable of amounts. Current_MAIN_object must be filled before any
''' call, and Get_OSOBA looks up by a company ID such as the ResultID returned by the company
''' picker. Every function catches its own exceptions, shows them in a message box and returns
''' Nothing, so callers must check for Nothing.
''' </summary>
Module mod_main_object
    ''' <summary>
    ''' Shared data holder read by every function here; nothing in this module assigns it, so it
    ''' must be set first, otherwise each call fails inside its Try, shows the error and returns
    ''' Nothing.
    ''' </summary>
    Public Current_MAIN_object As cls_temp_data_all
#Region "Get_APP"

    ''' <summary>
    ''' Chooses one payment method. An empty table gives -1 values, a single row is always returned,
    ''' and with several rows row 0 is favoured while the others are drawn at random, skipping
    ''' category 4.
    ''' </summary>
    Public Function mod_main_object_Get_NACIN_PLACANJA() As cls_temp_get_result
        Try
            Dim objResult As New cls_temp_get_result()
            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Placanje.Rows.Count

            ' Empty table: ResultID, ResultName and Result_SubID all get their "nothing found"
            ' values, so callers can test ResultID for -1.
            If intNumOfItems = 0 Then
                objResult.ResultID = -1
                objResult.ResultName = ""
                objResult.Result_SubID = -1
            ElseIf intNumOfItems = 1 Then
                'default
                objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_id_pk"))
                objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_name"))
                objResult.Result_SubID = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_category_fk"))
            Else
                Dim randomInt As Integer
                Dim numberForDefault As Integer

                ' Next(0, 100) yields 0 to 99. Values 31 to 99 (69 of 100) take row 0, and 0 to 30
                ' (31 of 100) go to the random draw below.
                numberForDefault = mod_public_variables.RandomClass.Next(0, 100)

                If numberForDefault > 30 Then
                    'Gotovina
                    objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_id_pk"))
                    objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_name"))
                    objResult.Result_SubID = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_category_fk"))
                Else
                    ' Redraws a random row until its category differs from 4; row 0 can also come
                    ' out here, and the loop only ends once such a row is drawn.
                    Do
                        'ceka
                        randomInt = mod_public_variables.RandomClass.Next(0, intNumOfItems)

                        If randomInt = intNumOfItems Then
                            randomInt = intNumOfItems - 1
                        End If

                        objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(randomInt).Item("np_id_pk"))
                        objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(randomInt).Item("np_name"))
                        objResult.Result_SubID = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(randomInt).Item("np_category_fk"))

                    Loop Until objResult.Result_SubID <> 4
                End If
            End If

            Return objResult
        Catch ex As Exception
            ' Any failure, such as an unset Current_MAIN_object or a missing column, is shown to
            ' the user and turned into a Nothing result instead of being rethrown.
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns row 0 of the payment table as the fixed default, with no random choice; unlike the
    ''' random picker it leaves Result_SubID untouched in both branches.
    ''' </summary>
    Public Function mod_main_object_Get_NACIN_PLACANJA_DEFAULT() As cls_temp_get_result
        Try
            Dim objResult As New cls_temp_get_result()
            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Placanje.Rows.Count

            If intNumOfItems = 0 Then
                objResult.ResultID = -1
                objResult.ResultName = ""
            Else
                objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_id_pk"))
                objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(0).Item("np_name"))
            End If

            Return objResult
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Splits inTotal over two or three randomly drawn payment methods and returns one row per
    ''' method. The draws are independent, so the same method can appear in more than one row.
    ''' </summary>
    Public Function mod_main_object_Get_NACINI_PLACANJA_TOTAL(inTotal As Double) As DataTable
        Try

            ' Column order here must match the order of values passed to Rows.Add below: ID, name,
            ' category code taken from np_category_fk, and amount.
            Dim myDataTable As New DataTable()
            myDataTable.Columns.Add("Placanje_ID", Type.GetType("System.Int32"))
            myDataTable.Columns.Add("Placanje_Name", Type.GetType("System.String"))
            myDataTable.Columns.Add("Placanje_Sys_ID", Type.GetType("System.Int32"))
            myDataTable.Columns.Add("Placanje_Total", Type.GetType("System.Double"))

            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Placanje.Rows.Count

            Dim intRandomNumber As Integer
            ' Counts the methods chosen: 2 after the first two draws, 3 if a third is drawn. It
            ' later decides both how the amount is split and how many rows are added.
            Dim intCounter As Integer = 0


            Dim myid As Integer = -1
            Dim mySystemCode As Integer = -1
            Dim myName As String = ""

            Dim myid_2 As Integer = -1
            Dim mySystemCode_2 As Integer = -1
            Dim myName_2 As String = ""

            Dim myid_3 As Integer = -1
            Dim mySystemCode_3 As Integer
            Dim myName_3 As String = ""

            Dim myid_temp As Integer = -1
            Dim mySystemCode_temp As Integer = -1
            Dim myName_temp As String = ""


            ' Next(0, n) draws an index from 0 to n-1. With an empty payment table n is 0, the
            ' draw gives 0 and Rows(0) throws, so the method ends in the catch and returns
            ' Nothing.
            intRandomNumber = mod_public_variables.RandomClass.Next(0, intNumOfItems)

            If intRandomNumber = intNumOfItems Then
                intRandomNumber = intNumOfItems - 1
            End If

            myid_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_id_pk"))
            mySystemCode_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_category_fk"))
            myName_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_name"))


            myid = myid_temp
            mySystemCode = mySystemCode_temp
            myName = myName_temp
            intCounter += 1

            intRandomNumber = mod_public_variables.RandomClass.Next(0, intNumOfItems)

            If intRandomNumber = intNumOfItems Then
                intRandomNumber = intNumOfItems - 1
            End If


            myid_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_id_pk"))
            mySystemCode_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_category_fk"))
            myName_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_name"))

            myid_2 = myid_temp
            mySystemCode_2 = mySystemCode_temp
            myName_2 = myName_temp
            intCounter += 1

            Dim boolMultiple As Boolean = False
            ' Values 0 to 29 out of 0 to 99 set boolMultiple, so about 30 of 100 calls add a third
            ' method.
            intRandomNumber = mod_public_variables.RandomClass.Next(0, 100)
            If intRandomNumber < 30 Then
                boolMultiple = True
            End If

            If boolMultiple Then
                intRandomNumber = mod_public_variables.RandomClass.Next(0, intNumOfItems)

                If intRandomNumber = intNumOfItems Then
                    intRandomNumber = intNumOfItems - 1
                End If


                myid_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_id_pk"))
                mySystemCode_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_category_fk"))
                myName_temp = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Placanje.Rows(intRandomNumber).Item("np_name"))

                myid_3 = myid_temp
                mySystemCode_3 = mySystemCode_temp
                myName_3 = myName_temp
                intCounter += 1
            End If

            ' The first amount is inTotal divided by 2, 3 or 4, since Next(2, 5) excludes 5. It is
            ' rounded to cents with banker's rounding, e.g. inTotal 100 and divisor 3 give 33.33.
            intRandomNumber = mod_public_variables.RandomClass.Next(2, 5)
            Dim intTotal_1 As Double = inTotal / intRandomNumber

            intTotal_1 = Math.Round(intTotal_1, 2, MidpointRounding.ToEven)

            Dim intTotal_2 As Double
            Dim intTotal_3 As Double

            ' With two methods the second takes the whole remainder, so 100 with a first share of
            ' 33.33 gives 66.67, and the two rows add back up to inTotal.
            If intCounter = 2 Then
                intTotal_2 = inTotal - intTotal_1
                intTotal_2 = Math.Round(intTotal_2, 2, MidpointRounding.ToEven)

                intTotal_3 = 0
            Else

                ' With three methods the remainder is split again by a new divisor and the third
                ' takes what is left. For 100, 33.33 and divisor 4: 66.67 / 4 = 16.6675, rounded
                ' to 16.67, leaving 50.00 for the third.
                intRandomNumber = mod_public_variables.RandomClass.Next(2, 5)
                intTotal_2 = (inTotal - intTotal_1) / intRandomNumber
                intTotal_2 = Math.Round(intTotal_2, 2, MidpointRounding.ToEven)

                intTotal_3 = inTotal - intTotal_1 - intTotal_2
                intTotal_3 = Math.Round(intTotal_3, 2, MidpointRounding.ToEven)
            End If


            myDataTable.Rows.Add(
                myid,
                myName,
                mySystemCode,
                intTotal_1
            )

            myDataTable.Rows.Add(
                myid_2,
                myName_2,
                mySystemCode_2,
                intTotal_2
            )

            ' The third row is added only when a third method was drawn, matching the three-way
            ' split computed above.
            If intCounter = 3 Then

                myDataTable.Rows.Add(
                    myid_3,
                    myName_3,
                    mySystemCode_3,
                    intTotal_3
                )
            End If

            Return myDataTable

        Catch ex As Exception
            ' As in the other pickers, a failure is reported in a message box and Nothing is
            ' returned, so the caller gets no partial table.
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns a random employee ID and name from DataTable_Djelatnici, or -1 and an empty name
    ''' when it has no rows.
    ''' </summary>
    Public Function mod_main_object_Get_DJELATNIK() As cls_temp_get_result
        Try
            Dim objResult As New cls_temp_get_result()
            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Djelatnici.Rows.Count

            If intNumOfItems = 0 Then
                objResult.ResultID = -1
                objResult.ResultName = ""
            Else
                Dim randomInt As Integer

                ' n is at least 1 in this branch and Next excludes its upper bound, so the index
                ' stays within 0 to n-1.
                randomInt = mod_public_variables.RandomClass.Next(0, intNumOfItems)

                objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Djelatnici.Rows(randomInt).Item("dj_id_pk"))
                objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Djelatnici.Rows(randomInt).Item("dj_name"))

            End If

            Return objResult
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same random pick as the employee picker, but over DataTable_Kase with its ks_ columns.
    ''' </summary>
    Public Function mod_main_object_Get_KASA() As cls_temp_get_result
        Try
            Dim objResult As New cls_temp_get_result()
            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Kase.Rows.Count

            If intNumOfItems = 0 Then
                objResult.ResultID = -1
                objResult.ResultName = ""
            Else
                Dim randomInt As Integer

                randomInt = mod_public_variables.RandomClass.Next(0, intNumOfItems)

                objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Kase.Rows(randomInt).Item("ks_id_pk"))
                objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Kase.Rows(randomInt).Item("ks_name"))

            End If

            Return objResult
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Random company pick that also returns tv_oib in ResultSubName. In the empty case
    ''' ResultSubName is not set.
    ''' </summary>
    Public Function mod_main_object_Get_TVRTKA() As cls_temp_get_result
        Try
            Dim objResult As New cls_temp_get_result()
            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Tvrtke.Rows.Count

            If intNumOfItems = 0 Then
                objResult.ResultID = -1
                objResult.ResultName = ""
            Else
                Dim randomInt As Integer

                randomInt = mod_public_variables.RandomClass.Next(0, intNumOfItems)

                objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Tvrtke.Rows(randomInt).Item("tv_id_pk"))
                objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Tvrtke.Rows(randomInt).Item("tv_ime"))
                objResult.ResultSubName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Tvrtke.Rows(randomInt).Item("tv_oib"))

            End If

            Return objResult
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Finds the first row of DataTable_Narucitelji whose na_tvrtka_fk equals TvrtkaID and returns
    ''' its ID and name. No random choice is made, so a company with several rows always yields the
    ''' same one.
    ''' </summary>
    Public Function mod_main_object_Get_OSOBA(TvrtkaID As Integer) As cls_temp_get_result
        Try
            Dim objResult As New cls_temp_get_result()

            ' These defaults stand when no row matches or the table is empty, giving -1 and an
            ' empty name.
            objResult.ResultID = -1
            objResult.ResultName = ""

            Dim intNumOfItems As Integer = Current_MAIN_object.DataTable_Narucitelji.Rows.Count
            Dim intCounter As Integer

            For intCounter = 0 To intNumOfItems - 1
                If TvrtkaID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Narucitelji.Rows(intCounter).Item("na_tvrtka_fk")) Then
                    objResult.ResultID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_Narucitelji.Rows(intCounter).Item("na_id_pk"))
                    objResult.ResultName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_Narucitelji.Rows(intCounter).Item("na_ime"))
                    ' Exit For keeps the first match; later rows for the same company are never
                    ' returned.
                    Exit For
                End If
            Next

            Return objResult
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
#End Region
End Module
