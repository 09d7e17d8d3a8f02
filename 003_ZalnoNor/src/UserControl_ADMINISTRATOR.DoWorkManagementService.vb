Imports Newtonsoft.Json
Imports BluePOS.XConvert


Partial Public Class UserControl_ADMINISTRATOR
    Inherits UserControl

    'Servis

    'MANAGEMENT
    Public Sub DoWork_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA()

        ' Input reaches this method only through the shared Param_Input_1 and Param_Input_2
        ' fields, and the result leaves only through Param_Output. The caller must set both inputs
        ' before the call and read Param_Output afterwards. A failure does not reach the caller as
        ' an exception; it becomes text in Current_BW_Error_String, so the caller checks that
        ' string.
        Try

            ' A new query object is built on every call, so no filter from an earlier run carries
            ' over. Only the two times are set, and every other field keeps its default.
            Dim varQuery As New cls_man_KONZUMACIJA_Utrosak_Artikala

            ' CDate throws InvalidCastException on input that is not a date, and the Catch below
            ' records it. CDate(Nothing) does not throw and gives the default Date instead.
            varQuery.var_UseTime_Start = CDate(Param_Input_1)
            varQuery.var_UseTime_end = CDate(Param_Input_2)

            ' Param_Output changes only when this call returns. If a CDate above throws,
            ' Param_Output keeps whatever value an earlier method left in it.
            Param_Output = var_DatabaseObject.DBase_Management_Get_KONZUMACIJE_UTROSAK_ARTIKLA(varQuery)

        Catch ex As Exception

            ' ex.ToString includes the exception type and stack trace, not only the message.
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Follows the same flow as DoWork_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA, with
    ''' cls_man_KONZUMACIJA_Utrosak_Sirovina and its matching database call in their place.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA()

        Try

            Dim varQuery As New cls_man_KONZUMACIJA_Utrosak_Sirovina

            varQuery.var_UseTime_Start = CDate(Param_Input_1)
            varQuery.var_UseTime_end = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Management_Get_KONZUMACIJE_UTROSAK_SIROVINA(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Reads no Param_Input field, so the caller does not need to set any inputs first.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_NAPOJNICE_IZDAVANJE()

        Try

            ' The 2000 to 2100 date range spans every practical record date, so only the other
            ' arguments limit the result.
            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NAPOJNICE(New Date(2000, 1, 1), New Date(2100, 1, 1), -1, "")

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' DoWork_MANAGEMENT_E_RACUN_LISTA_CEKANJE has the same body as this method. Any difference
    ''' between the two lists must come from the cls_preg_Racuni_FISK2 query the caller puts in
    ''' Param_Input_1.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_E_RACUN_LISTA_BLUEPOS()

        Try

            ' CType throws InvalidCastException when Param_Input_1 holds any other type, and the
            ' Catch turns that into error text. When Param_Input_1 is Nothing, varQuery is Nothing
            ' and is passed on as it is.
            Dim varQuery As cls_preg_Racuni_FISK2 = CType(Param_Input_1, cls_preg_Racuni_FISK2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_MANAGEMENT_E_RACUN_LISTA_CEKANJE()

        Try

            Dim varQuery As cls_preg_Racuni_FISK2 = CType(Param_Input_1, cls_preg_Racuni_FISK2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same input and database call as the two methods above, then rewrites the status
    ''' column of the returned table before publishing it.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_E_RACUN_LISTA_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE()

        Try

            Dim varQuery As cls_preg_Racuni_FISK2 = CType(Param_Input_1, cls_preg_Racuni_FISK2)

            ' varQuery is replaced by the object the database call returns, and the rows below are
            ' read from that object's table.
            varQuery = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(varQuery)

            ' If the returned object or its ListaRacuna_DTable is Nothing, reading Rows throws
            ' NullReferenceException, which the Catch records as error text.
            For Each objRow As DataRow In varQuery.ListaRacuna_DTable.Rows

                ' Only POSLANO and IZUZETO are kept as status values. Every other status is set to
                ' DBNull in the loaded table, so the list shows those two or nothing. Or evaluates
                ' both sides, so the column is converted twice.
                If mod_convert_data_DB_To_APP_Get_TEXT(objRow("rz_fis2_status_bpos")) = "POSLANO" Or
                        mod_convert_data_DB_To_APP_Get_TEXT(objRow("rz_fis2_status_bpos")) = "IZUZETO" Then

                Else

                    ' Writing a field changes the row's DataRowState to Modified, because nothing
                    ' here calls AcceptChanges. Example: a row holding IZUZETO keeps it and stays
                    ' Unchanged, while a row holding any other text becomes DBNull and Modified.
                    objRow("rz_fis2_status_bpos") = DBNull.Value

                End If

            Next

            ' The view is taken from the table after the status edits, so it shows the cleared
            ' values.
            varQuery.ListaRacuna_DView = varQuery.ListaRacuna_DTable.DefaultView

            ' The caller receives the object from the database call, with its edited table and its
            ' rebuilt view. It does not receive the query it passed in.
            Param_Output = varQuery

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Both dates are passed on unchecked, so nothing stops Param_Input_1 from being later than
    ''' Param_Input_2.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA()

        Try

            Dim var_DatumOD As Date = CDate(Param_Input_1)
            Dim var_DatumDO As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PERIOD(var_DatumOD, var_DatumDO)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Has the same date handling as the method above, but loads headers through the NEPOTPISANI
    ''' database method.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA()

        Try

            Dim var_DatumOD As Date = CDate(Param_Input_1)
            Dim var_DatumDO As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(var_DatumOD, var_DatumDO)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Has the same body as DoWork_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA, so the same
    ''' period list serves this option too.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA()

        Try

            Dim var_DatumOD As Date = CDate(Param_Input_1)
            Dim var_DatumDO As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PERIOD(var_DatumOD, var_DatumDO)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Has the same date handling as DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA,
    ''' but calls the NEPOTPISANI_NAPOJNICE database method.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA()

        Try

            Dim var_DatumOD As Date = CDate(Param_Input_1)
            Dim var_DatumDO As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI_NAPOJNICE(var_DatumOD, var_DatumDO)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Is a third copy of the PERIOD lookup, the same as
    ''' DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE()

        Try

            Dim var_DatumOD As Date = CDate(Param_Input_1)
            Dim var_DatumDO As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PERIOD(var_DatumOD, var_DatumDO)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Takes no input and loads the full header list.
    ''' DoWork_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA does the same.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE()

        Try

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_SVI()

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA()

        Try

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_SVI()

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Reads varConfig_M2PAY instead of Param_Input fields. If that object is Nothing, the member
    ''' access throws and the failure goes to Current_BW_Error_String.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE()

        Try

            ' The date range is unbounded in practice. Receipts are selected only by the payment
            ' ID and name configured for M2Pay.
            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_PAYTYPE(New Date(2000, 1, 1), New Date(2100, 1, 1), varConfig_M2PAY.M2Pay_Placanje_ID, varConfig_M2PAY.M2Pay_Placanje_NAME)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    Public Sub DoWork_MANAGEMENT_NARUDZBE_LISTA()

        Try

            ' Param_Input_1 must already hold a cls_man_NARUDZBA_List_Query built by the caller,
            ' because this method sets no field of it.
            Dim varQuery As cls_man_NARUDZBA_List_Query = CType(Param_Input_1, cls_man_NARUDZBA_List_Query)

            Param_Output = var_DatabaseObject.DBase_Management_Get_NARUDZBE_ZAGLAVLJE(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Fills both Param_Output and Param_Output_2. A caller that reads only one of them misses half
    ''' the result.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA()

        Try

            Dim varQuery As cls_man_NARUDZBA_Utrosak_Artikala_Query = CType(Param_Input_1, cls_man_NARUDZBA_Utrosak_Artikala_Query)

            ' If this first call throws, Param_Output_2 keeps its earlier value, because the
            ' second report is never built.
            Param_Output = var_DatabaseObject.DBase_Management_Get_NARUDZBE_UTROSAK_ARTIKLA(varQuery)

            ' A second report is built from the same period and filters as the order query, so
            ' Param_Output and Param_Output_2 describe the same selection. A filter added to the
            ' query must also be copied here, or the two results will differ.
            Dim objParameters As New cls_izvj_Mat_POSEBNO

            ' PERIOD type is set so that both Selected_Day_Start and Selected_Day_End apply, taken
            ' from the same times as the order query above.
            objParameters.enum_PeriodType = Enum_Period_Type.PERIOD
            objParameters.Selected_Day_Start = varQuery.var_UseTime_Start
            objParameters.Selected_Day_End = varQuery.var_UseTime_end
            objParameters.Artikal_Kategorija_ID = varQuery.var_Artikal_Kategorija_ID
            objParameters.Artikal_Kategorija_Name = varQuery.var_Artikal_Kategorija_Name
            objParameters.Artikal_Grupa_ID = varQuery.var_Artikal_Grupa_ID
            objParameters.Artikal_Grupa_Name = varQuery.var_Artikal_Grupa_Name
            objParameters.Konobar_ID = varQuery.var_UseKonobar_ID
            objParameters.Konobar_Name = varQuery.var_UseKonobar_Name
            objParameters.Stol_ID = varQuery.var_UseStol_ID
            objParameters.Stol_Name = varQuery.var_UseStol_Name
            objParameters.Kasa_ID = varQuery.var_UseKasa_ID
            objParameters.Kasa_Name = varQuery.var_UseKasa_Name

            ' If this second call fails, Param_Output already holds the first result, but the
            ' error string is still set.
            Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(objParameters)


        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    Public Sub DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA()

        Try

            Dim varQuery As New cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika

            ' The two dates go straight to the database method as arguments rather than into a
            ' query object, and the same pair then sets the period of the second report.
            Dim dt_from As Date = CDate(Param_Input_1)
            Dim dt_to As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Management_Get_NARUDZBE_UTROSAK_ARTIKLA_RAZLIKA(dt_from, dt_to)

            Dim objParameters As New cls_izvj_Mat_POSEBNO

            objParameters.enum_PeriodType = Enum_Period_Type.PERIOD
            objParameters.Selected_Day_Start = dt_from
            objParameters.Selected_Day_End = dt_to

            ' Only the period is passed here. Any category, waiter, table or till filters stay at
            ' their defaults.
            Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(objParameters)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Builds Param_Output_2 the same way as DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA,
    ''' but fills Param_Output from the _FULL database variant.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL()

        Try

            Dim varQuery As New cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika

            Dim dt_from As Date = CDate(Param_Input_1)
            Dim dt_to As Date = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Management_Get_NARUDZBE_UTROSAK_ARTIKLA_RAZLIKA_FULL(dt_from, dt_to)

            Dim objParameters As New cls_izvj_Mat_POSEBNO

            objParameters.enum_PeriodType = Enum_Period_Type.PERIOD
            objParameters.Selected_Day_Start = dt_from
            objParameters.Selected_Day_End = dt_to

            Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(objParameters)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA()

        Try

            Dim varQuery As New cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika

            ' Here the times are stored in the query object, unlike the two RAZLIKA methods above,
            ' which pass plain dates.
            varQuery.var_UseTime_Start = CDate(Param_Input_1)
            varQuery.var_UseTime_end = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Management_Get_NARUDZBE_UTROSAK_SIROVINA_NARUDZBE_RACUNI(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA()

        Try

            ' As in DoWork_MANAGEMENT_NARUDZBE_LISTA, the query arrives ready-built in
            ' Param_Input_1, and a wrong type fails the cast.
            Dim varQuery As cls_man_NARUDZBA_Utrosak_Sirovina_Query = CType(Param_Input_1, cls_man_NARUDZBA_Utrosak_Sirovina_Query)

            Param_Output = var_DatabaseObject.DBase_Management_Get_NARUDZBE_UTROSAK_SIROVINA(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Takes no input and returns the full deposit list from one database call.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_DNEVNI_POLOG()

        Try

            Param_Output = var_DatabaseObject.DBase_Management_Get_DNEVNI_POLOG_LIST()

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Reads no inputs, so the same fixed arguments are sent on every call.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_OTVORENI_STOLOVI()

        Try

            Param_Output = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The error path differs from most methods above: a failure is thrown to the caller and
    ''' Current_BW_Error_String is not set. The caller must therefore catch exceptions for this
    ''' option.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO()

        Try

            ' Only Param_Input_1 is read, as a single day, and Param_Input_2 is ignored.
            Dim varDate_Current As Date = CDate(Param_Input_1)


            ' Param_Output gets the table layout and Param_Output_2 gets that day's reservations,
            ' so the caller needs both outputs.
            Param_Output = var_DatabaseObject.DBase_Get_TERASE_STOLOVI()


            Dim varQuery_List As New cls_man_REZERVACIJA_Lista

            ' Only Nadnevak is set for one day. The period variant below sets Nadnevak_START and
            ' Nadnevak_END on the same query class instead.
            varQuery_List.Nadnevak = varDate_Current
            Param_Output_2 = var_DatabaseObject.DBase_Management_Get_RESERVATION_ZAGLAVLJE(varQuery_List)

        Catch ex As Exception

            ' This path rethrows to the caller instead of setting Current_BW_Error_String. The new
            ' exception carries ex.InnerException, not ex.
            Throw New Exception("Throw...55640084" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub
    ''' <summary>
    ''' Sends errors the same way as the daily variant: they are thrown, not stored in
    ''' Current_BW_Error_String.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD()

        Try

            Dim varDateStart As Date = CDate(Param_Input_1)
            Dim varDateEnd As Date = CDate(Param_Input_2)

            Dim varQuery_List As New cls_man_REZERVACIJA_Lista

            varQuery_List.Nadnevak_START = varDateStart
            varQuery_List.Nadnevak_END = varDateEnd

            ' Fills only Param_Output. The table layout that the daily variant puts in
            ' Param_Output is not loaded here.
            Param_Output = var_DatabaseObject.DBase_Management_Get_RESERVATION_ZAGLAVLJE(varQuery_List)

        Catch ex As Exception

            Throw New Exception("Throw...88340085" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub
    Public Sub DoWork_MANAGEMENT_PONUDE()

        Try

            ' Reads no inputs and uses the same fixed 2000 to 2100 range as
            ' DoWork_MANAGEMENT_NAPOJNICE_IZDAVANJE, so every stored offer header is in range.
            Param_Output = var_DatabaseObject.DBase_Management_Get_PONUDA_ZAGLAVLJE_LIST(New Date(2000, 1, 1), New Date(2100, 1, 1))

        Catch ex As Exception

            Throw New Exception("Throw...88360085" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub
    Public Sub DoWork_MANAGEMENT_NABAVNI_NALOZI()

        Try

            ' Uses the same fixed range and thrown-error handling as DoWork_MANAGEMENT_PONUDE,
            ' with the purchase order header list in its place.
            Param_Output = var_DatabaseObject.DBase_Management_Get_NABAVNI_NALOG_ZAGLAVLJE_LIST(New Date(2000, 1, 1), New Date(2100, 1, 1))

        Catch ex As Exception

            Throw New Exception("Throw...88370085" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

    'SERVIS
    Public Sub DoWork_SERVIS_START_TIME_LOG()

        Try

            ' Param_Input_1 is the start and Param_Input_2 is the stop of the window.
            Dim start_date As Date = CDate(Param_Input_1)
            Dim stop_date As Date = CDate(Param_Input_2)

            ' The start log is limited to this register's configured Kasa_ID, not all registers.
            Param_Output = var_DatabaseObject.DBase_Servis_Get_START_LOG(varConfig_KASA_INFO.Kasa_ID, start_date, stop_date)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_SERVIS_PODESAVANJE_ID_KASE()

        Try

            ' Takes no input and returns the list of registers.
            Param_Output = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_SERVIS_LOG()

        Try

            Dim start_date As Date = CDate(Param_Input_1)
            Dim stop_date As Date = CDate(Param_Input_2)

            ' No Kasa_ID is passed here, unlike DoWork_SERVIS_START_TIME_LOG, so the activity log
            ' is limited only by the two dates.
            Param_Output = var_DatabaseObject.DBase_Servis_Get_ACTIVITY_LOG(start_date, stop_date)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub
    Public Sub DoWork_SERVIS_ADMINISTRATORI()

        Try

            ' Takes no input and returns the administrator list.
            Param_Output = var_DatabaseObject.DBase_Servis_Get_ADMINISTRATORS()

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    'EXTERNAL
    Public Sub DoWork_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY()

        Try

            Dim varQuery As New cls_M2PAY_TRANSAKCIJE_List_Query

            ' The window is stored in the query's Query_m2pay_vrijeme_start and
            ' Query_m2pay_vrijeme_end fields. Every other field of the new query keeps its
            ' default.
            varQuery.Query_m2pay_vrijeme_start = CDate(Param_Input_1)
            varQuery.Query_m2pay_vrijeme_end = CDate(Param_Input_2)

            Param_Output = var_DatabaseObject.DBase_Custom_M2PAY_Get_Transakcija(varQuery)

        Catch ex As Exception

            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

        End Try

    End Sub

    'ENDOPTIONS
    Public Sub EndOption_OSN_PODACI_ARTIKLI_LISTA()

        ' Each EndOption method uses the Param_Output that the matching DoWork method left. It
        ' must therefore run after that work has finished, and Param_Output must hold a
        ' cls_osn_ARTIKAL_List, or the cast throws.
        Try

            'DATA
            Dim varQuery As cls_osn_ARTIKAL_List = CType(Param_Output, cls_osn_ARTIKAL_List)

            'FORMA
            Dim varForm As New frm_Osnovno_ARTIKLI_List


            ' The list opens with sort option 1 and filter option 1. Filter_Main_Description must
            ' name the same filter as Filter_Main_Index, because both are set here by hand.
            varQuery.SortBy_Index = 1

            ' Changing these values edits the object held in Param_Output itself, because CType on
            ' a reference type gives no copy. Any later reader of Param_Output sees sort 1 and
            ' filter 1.
            varQuery.Filter_Main_Index = 1
            varQuery.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_AKTIVNI

            'SET DATA
            varForm.SetData(varQuery)

            ' ShowDialog blocks until the form closes, and a Windows Forms dialog must be shown
            ' from the UI thread. Each EndOption method must therefore run there, not inside the
            ' background work.
            varForm.ShowDialog()
            ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
            ' disposed here by hand.
            varForm.Dispose()

        Catch ex As Exception

            ' Errors here are thrown to the caller with their own code, as in the other EndOption
            ' methods, rather than stored in Current_BW_Error_String.
            Throw New Exception("Throw...55880000" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub
    ''' <summary>
    ''' Has the same flow as EndOption_OSN_PODACI_ARTIKLI_LISTA, but opens the image list form and
    ''' sets no sort or filter values.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_ARTIKLI_IMAGE_INFO()

        Try

            'DATA
            Dim varQuery As cls_osn_ARTIKAL_List = CType(Param_Output, cls_osn_ARTIKAL_List)

            'FORMA
            Dim varForm As New frm_Osnovno_ARTIKLI_SLIKE_List

            'SET DATA
            varForm.SetData(varQuery)

            varForm.ShowDialog()
            varForm.Dispose()

        Catch ex As Exception

            Throw New Exception("Throw...55535600" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub
    Public Sub EndOption_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK()

        ' Combines the article table from Param_Output with the shared varPub_KPS_Sifrarnik list.
        ' Both must be loaded before this method runs.
        Try

            'QUERY
            Dim varQuery As cls_osn_ARTIKAL_List = CType(Param_Output, cls_osn_ARTIKAL_List)

            'DATA
            Dim varListKPS As New cls_osn_ARTIKAL_KPD_List(varQuery.Lista_DTable, varPub_KPS_Sifrarnik)

            ' The counts are recalculated before the list is handed to the form, so the form
            ' receives them already set.
            varListKPS.Recalculate_COUNT()

            'FORMA
            Dim varForm As New frm_Osnovno_ARTIKLI_KPD_List

            'SET DATA
            varForm.SetData(varListKPS)

            ' The form works on varListKPS, which this method built from Param_Output, so it does
            ' not receive Param_Output itself.
            varForm.ShowDialog()
            varForm.Dispose()

        Catch ex As Exception

            ' A failure anywhere above, including the cast, the list building or the dialog, is
            ' thrown to the caller with this code.
            Throw New Exception("Throw...677645654600" & vbNewLine & ex.Message, ex.InnerException)

        End Try

    End Sub

End Class
