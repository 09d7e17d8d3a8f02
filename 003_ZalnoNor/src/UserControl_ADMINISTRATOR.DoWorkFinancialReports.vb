Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl


#Region "IZVJESCA ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++"
#Region "DNEVNO IZVJESCE"

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
#Region "FINANCIJSKO"
    ''' <summary>
    ''' Daily reports pass the selected day as both the start and end date, together with DNEVNO.
    ''' </summary>
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA()
        ' Param_Input_1 is unboxed with CType. An empty slot (Nothing) becomes Date.MinValue. An
        ' object that cannot convert to Date throws InvalidCastException, which the Catch turns
        ' into an error string just like a database failure.
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Passing the same day twice gives a one-day range, so for a chosen day D the call
            ' receives (D, D, DNEVNO). Param_Output changes only if the query returns; if it
            ' throws, the earlier value stays.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            ' Errors are not rethrown. ex.ToString carries the exception type, message and stack
            ' trace into the helper, and the result is stored in Current_BW_Error_String. The
            ' caller has to check that string after the call. Nothing here resets it on success,
            ' and the same catch pattern ends every method in this file.
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds two results from one day with identical arguments: waiters by payment in Param_Output
    ''' and payment types in Param_Output_2. Both have no shift filter, so the two tables describe
    ''' the same day.
    ''' </summary>
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Empty name and MinValue times fill the shift name and time window arguments. The
            ' PO_SMJENI_ methods pass real values in these positions.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
            ' Runs only after the first query has returned. If this call throws, Param_Output
            ' already holds the new waiter result, while Param_Output_2 still holds what an
            ' earlier run left there.
            Me.Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Same single-day pattern as the waiter report. Only Param_Input_1 is read, and the
            ' query's signature has no shift or time arguments.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_GRUPAMA_ARTIKALA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Category report, with the same arguments as the group report above: one day as both
            ' ends of the range, plus DNEVNO.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_ARTIKALA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Same query and arguments as the second call of
            ' DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA. Here the result goes to
            ' Param_Output, and Param_Output_2 is left untouched.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Tax variant of the payment types query. It takes the same six arguments in the same
            ' order and gets the same empty name and MinValue times.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Register report with range and period type only. For day D the call is (D, D,
            ' DNEVNO).
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' The register-by-payment result goes to Param_Output, with the same empty shift
            ' arguments as the waiter payment report.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
            ' Identical to the second call in the waiter payment report. If it fails, Param_Output
            ' already holds the new register result and Param_Output_2 keeps its old value.
            Me.Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)
            ' The shift list is read from the database on every run, before the report query. The
            ' same list object is later passed whole to that query.
            Dim SMJENE As cls_osn_SMJENA_List = var_DatabaseObject.DBase_Get_SMJENE
            ' The shift list is published through an input slot, so the caller gets it even when
            ' there are no shifts. This overwrites whatever Param_Input_3 held before.
            Me.Param_Input_3 = SMJENE

            ' With no shifts, the method leaves without running the report query. Param_Output
            ' keeps its previous value and no error is set.
            If SMJENE.Lista_DTable.Rows.Count = 0 Then Exit Sub
            ' Reached only with at least one shift row. For day D and a list of three shifts, the
            ' query receives (D, D, that list, DNEVNO). That list is the same object now stored in
            ' Param_Input_3.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_SMJENAMA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, SMJENE, Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Param_Input_3 must hold the shift name as a String before this runs. After a PO_SMJENAMA run
    ''' it holds the shift list instead, and the cast fails into Current_BW_Error_String.
    ''' Param_Input_4 and Param_Input_5 give the shift time window.
    ''' </summary>
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)
            ' If Param_Input_3 is Nothing, the cast gives Nothing, and that is passed on to both
            ' queries as the shift name.
            Dim SMJENA_NAZIV As String = CType(Me.Param_Input_3, String)
            ' An empty slot here or in Param_Input_5 becomes Date.MinValue. That is the same value
            ' the unfiltered reports pass, so an unset window reaches the queries looking like no
            ' window at all.
            Dim VRIJEME_OD As Date = CType(Me.Param_Input_4, Date)
            Dim VRIJEME_DO As Date = CType(Me.Param_Input_5, Date)

            ' Both queries get the same name and window, so the two outputs cover the same shift
            ' on day D. If the second query fails, Param_Output is already updated and
            ' Param_Output_2 keeps the previous result.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, SMJENA_NAZIV, VRIJEME_OD, VRIJEME_DO, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
            Me.Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, SMJENA_NAZIV, VRIJEME_OD, VRIJEME_DO, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    '------------------------------------------------------------------------------------------
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE()
        Try
            ' The input object is used only for SelectedDay. The output is a new object returned
            ' by the query, not the input.
            Dim LINQ_NAPOJNICE_PARAMETRI As cls_izvj_Fin_NAPOJNICE = CType(Me.Param_Input_1, cls_izvj_Fin_NAPOJNICE)

            ' Only SelectedDay is used. Any SelectedDay_Start or SelectedDay_End on the same
            ' object is ignored on this daily path. If Param_Input_1 is Nothing, reading
            ' SelectedDay throws NullReferenceException, which ends in Current_BW_Error_String.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(LINQ_NAPOJNICE_PARAMETRI.SelectedDay, LINQ_NAPOJNICE_PARAMETRI.SelectedDay, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR()
        Try
            ' Param_Input_1 here must be a cls_izvj_Fin_KONOBAR_NAPOJNICE, not the
            ' cls_izvj_Fin_NAPOJNICE that the all-waiters tips report reads. An input object set
            ' up for one of these two reports fails the cast in the other.
            Dim PARAMETRI As cls_izvj_Fin_KONOBAR_NAPOJNICE = CType(Me.Param_Input_1, cls_izvj_Fin_KONOBAR_NAPOJNICE)

            ' All tips for the day are loaded, then narrowed to one waiter in memory by both ID
            ' and name.
            Dim LINQ_NAPOJNICE_PARAMETRI As cls_izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(PARAMETRI.SelectedDay, PARAMETRI.SelectedDay, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

            ' Param_Output receives the filtered result, not LINQ_NAPOJNICE_PARAMETRI itself. The
            ' full day's tips loaded above are not stored anywhere once the method ends.
            Me.Param_Output = LINQ_NAPOJNICE_PARAMETRI.Get_NAPOJNICE_By_Konobar_ID(PARAMETRI.KONOBAR_ID, PARAMETRI.KONOBAR_NAME)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

#End Region
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

#End Region

#Region "PERIOD IZVJESCE"

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
#Region "FINANCIJSKO"
    ''' <summary>
    ''' Period reports take their start from Param_Input_1, their end from Param_Input_2 and the
    ''' period type from Param_Input_7. Param_Input_7 must hold an Enum_Period_Type value; Nothing
    ''' casts to the enum's zero value.
    ''' </summary>
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            ' The period type is not derived from the two dates. A caller sending start S and end
            ' E must also set Param_Input_7, and whatever type it holds is passed through
            ' unchanged.
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' For start S, end E and type T the call is (S, E, T). The daily section of this file
            ' has no matching OSNOVNO report.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, PERIOD_TYPE)


        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Same query as the daily waiter report. The daily version passes (D, D, DNEVNO); here
            ' the caller supplies both ends and the type.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, PERIOD_TYPE)


        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Empty name and MinValue times fill the shift arguments, as in the daily version.
            ' Param_Output_2 is set only if the first query succeeds.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, "", Date.MinValue, Date.MinValue, PERIOD_TYPE)
            Me.Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, "", Date.MinValue, Date.MinValue, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Group report over the caller's range. The three input slots are read before the
            ' query, so a bad cast in any of them stops the method with Param_Output unchanged.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_GRUPAMA_ARTIKALA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Category report over the range, with the same three inputs as the group report.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_ARTIKALA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Period form of the payment types query. It fills only Param_Output, unlike the
            ' two-result reports that put this same query into Param_Output_2.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, "", Date.MinValue, Date.MinValue, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Tax variant, with the same empty shift name and MinValue times as the untaxed
            ' payment types query.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, "", Date.MinValue, Date.MinValue, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Register report over the caller's range and period type.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' Register-by-payment goes to Param_Output. The payment types query follows with
            ' identical range, type and shift arguments.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, "", Date.MinValue, Date.MinValue, PERIOD_TYPE)
            ' Runs only if the register query succeeded. Otherwise Param_Output_2 keeps its
            ' previous content.
            Me.Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, "", Date.MinValue, Date.MinValue, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            Dim SMJENE As cls_osn_SMJENA_List = var_DatabaseObject.DBase_Get_SMJENE
            ' The shift list is stored in Param_Input_3 here as well. A later PO_SMJENI_ run needs
            ' the slot set back to a shift name.
            Me.Param_Input_3 = SMJENE

            ' Read after Param_Input_3 has been replaced. If this cast fails, the slot still holds
            ' the new shift list even though no report was produced.
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' This version has no empty-list check, unlike the daily one. With zero shift rows the
            ' query still runs and its result replaces Param_Output.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_SMJENAMA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, SMJENE, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA()
        Try
            Dim SELEKTIRANI_DATUM_START As Date = CType(Me.Param_Input_1, Date)
            Dim SELEKTIRANI_DATUM_END As Date = CType(Me.Param_Input_2, Date)
            ' Param_Input_3 is read as the shift name String, and Param_Input_4 and Param_Input_5
            ' as the time window. The date range and period type come from the usual slots.
            Dim SMJENA_NAZIV As String = CType(Me.Param_Input_3, String)
            Dim VRIJEME_OD As Date = CType(Me.Param_Input_4, Date)
            Dim VRIJEME_DO As Date = CType(Me.Param_Input_5, Date)

            ' All four casts run before either query. A failed cast on Param_Input_3, 4, 5 or 7
            ' stops the method, leaving both outputs as they were.
            Dim PERIOD_TYPE As Enum_Period_Type = CType(Me.Param_Input_7, Enum_Period_Type)

            ' For range S to E, a shift name N and window from A to B, both queries receive (S, E,
            ' N, A, B, T). Their two results therefore describe the same shift slice.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, SMJENA_NAZIV, VRIJEME_OD, VRIJEME_DO, PERIOD_TYPE)
            Me.Param_Output_2 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DATUM_START, SELEKTIRANI_DATUM_END, SMJENA_NAZIV, VRIJEME_OD, VRIJEME_DO, PERIOD_TYPE)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE()
        Try
            ' Reads SelectedDay_Start and SelectedDay_End from the input object. The period type
            ' is always PERIOD; Param_Input_7 is not read.
            Dim LINQ_NAPOJNICE_PARAMETRI As cls_izvj_Fin_NAPOJNICE = CType(Me.Param_Input_1, cls_izvj_Fin_NAPOJNICE)

            ' For start S and end E on the input object, the call is (S, E, PERIOD), whatever
            ' Param_Input_7 holds.
            Me.Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(LINQ_NAPOJNICE_PARAMETRI.SelectedDay_Start, LINQ_NAPOJNICE_PARAMETRI.SelectedDay_End, mod_CONSTANTS.Enum_Period_Type.PERIOD)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR()
        Try
            ' Reads SelectedDay_Start and SelectedDay_End from the waiter parameters, while the
            ' daily waiter tips report reads SelectedDay from the same type.
            Dim PARAMETRI As cls_izvj_Fin_KONOBAR_NAPOJNICE = CType(Me.Param_Input_1, cls_izvj_Fin_KONOBAR_NAPOJNICE)

            ' Loads the tips for the whole range, then keeps only the requested waiter by ID and
            ' name.
            Dim LINQ_NAPOJNICE_PARAMETRI As cls_izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(PARAMETRI.SelectedDay_Start, PARAMETRI.SelectedDay_End, mod_CONSTANTS.Enum_Period_Type.PERIOD)

            ' Only the filtered result reaches Param_Output. The range-wide tips object is local
            ' and is not kept.
            Me.Param_Output = LINQ_NAPOJNICE_PARAMETRI.Get_NAPOJNICE_By_Konobar_ID(PARAMETRI.KONOBAR_ID, PARAMETRI.KONOBAR_NAME)

        Catch ex As Exception
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This is a daily report despite its place among the period reports. The selected day is both
    ''' start and end, with DNEVNO.
    ''' </summary>
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE()
        Try
            ' Only Param_Input_1 is read, and a non-date value stops the method before any query
            ' runs.
            Dim SELEKTIRANI_DAN As Date = CType(Me.Param_Input_1, Date)

            ' Three independent queries. A failure in any of them stops the method before the
            ' combined object is built.
            Dim FIN_KONOBARI As cls_izvj_Fin_KONOBARI_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
            Dim VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(SELEKTIRANI_DAN, SELEKTIRANI_DAN, "", Date.MinValue, Date.MinValue, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
            Dim NAPOJNICE As cls_izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(SELEKTIRANI_DAN, SELEKTIRANI_DAN, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

            ' The query results are handed over before any FILL step. Param_Output is assigned
            ' only after every step succeeds, so a failure part way leaves the previous output in
            ' place.
            Dim P_I_N As New cls_izvj_Fin_PROMET_I_NAPOJNICE
            ' SetData_ALL receives all three query results at once, and every FILL call below
            ' works on this same instance. A new instance is created on each run, so nothing
            ' carries over from an earlier one.
            P_I_N.SetData_ALL(FIN_KONOBARI, VRSTE_PLACANJA, NAPOJNICE)

            ' The FILL calls run in the order shown, each on the data SetData_ALL stored, and any
            ' exception they raise is caught below like a query failure.
            P_I_N.FILL_Promet_I_Napojnice_MAIN()

            P_I_N.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()
            P_I_N.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()

            Me.Param_Output = P_I_N

        Catch ex As Exception
            ' Any failure among the three queries or the four calls on P_I_N ends here. The partly
            ' filled P_I_N is dropped and Param_Output keeps its earlier value.
            Me.Current_BW_Error_String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

#End Region
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

#End Region

#End Region

End Class
