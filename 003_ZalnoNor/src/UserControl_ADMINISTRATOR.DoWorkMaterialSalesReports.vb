' Loads the data behind a set of reports and lists. Each public method reads its arguments from
' the shared Param_Input_1 to Param_Input_7 slots, calls one or more var_DatabaseObject query
' methods, and puts the result into Param_Output. On any exception the method stores the message
' from mod_public_Get_DBase_ErrorMessage in Current_BW_Error_String instead, so a caller must
' check that string before using Param_Output. Slot use varies by method: dates usually fill slots
' 1 and 2, Konobar ID and name fill slots 2–3 or 3–4, and the period type, wherever it is read,
' comes from slot 7. The three financial methods share one pipeline that builds a
' cls_izvj_Fin_PROMET_I_NAPOJNICE from three separate queries.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region "DECLARATION"


#End Region

#Region "GENERAL CONSTRUCTION"


    'BACKGOUND WORKER INCOMING AND OUTCOMING PARAMETERS
#Region "BACKGOUNG WORKER INPUT AND OUTPUT PARAMETERS"

#End Region

    ' IZVJESCE FINANCIJSKO - Promet i Napojnice
    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE()
        Try

            ' CType on an Object slot behaves as follows: a Nothing slot yields the default Date,
            ' and a slot holding a non-Date value throws InvalidCastException, which the Catch
            ' below turns into Current_BW_Error_String.
            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)

            Dim _Finansijsko_KONOBARI As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim _Finansijsko_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA


            Dim _Finansijsko_Napojnice As cls_izvj_Fin_NAPOJNICE

            Dim _Finansijsko_PROMET_I_NAPOJNICE As cls_izvj_Fin_PROMET_I_NAPOJNICE


            ' Both payment queries get str_ALL, two Nothing arguments and PERIOD, so they cover
            ' the same From–To range with the same arguments. The NAPOJNICE query below uses that
            ' same range.
            _Finansijsko_KONOBARI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(_DateTime_From, _DateTime_To, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.PERIOD)
            _Finansijsko_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(_DateTime_From, _DateTime_To, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.PERIOD)

            _Finansijsko_Napojnice = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(_DateTime_From, _DateTime_To, mod_CONSTANTS.Enum_Period_Type.PERIOD)


            ' A new aggregate is created on every call, so no totals carry over between reports.
            ' SetData_ALL hands it the three query results, and then the three FILL steps run in
            ' the same order in all three financial methods. Here the whole aggregate, not a
            ' single table, becomes the output.
            _Finansijsko_PROMET_I_NAPOJNICE = New cls_izvj_Fin_PROMET_I_NAPOJNICE()

            _Finansijsko_PROMET_I_NAPOJNICE.SetData_ALL(_Finansijsko_KONOBARI, _Finansijsko_VRSTE_PLACANJA, _Finansijsko_Napojnice)

            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_MAIN()

            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()
            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()


            Param_Output = _Finansijsko_PROMET_I_NAPOJNICE


        Catch ex As Exception
            ' Only the formatted message is kept. Param_Output is not assigned on this path, so it
            ' still holds whatever it held before the call.
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR()

        Try

            'GET ALL KONOBAR PAYMENT BY DAY

            Dim _DateTime_Day As Date = CType(Param_Input_1, Date)
            ' The day takes slot 1 on its own, so the Konobar ID and name sit in slots 2 and 3. An
            ' empty ID slot converts to 0 and an empty name slot to Nothing.
            Dim _Konobar_ID As Integer = CType(Param_Input_2, Integer)
            Dim _Konobar_Name As String = CType(Param_Input_3, String)

            Dim _Finansijsko_KONOBARI As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim _Finansijsko_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA


            Dim _Finansijsko_Napojnice As cls_izvj_Fin_NAPOJNICE

            Dim _Finansijsko_PROMET_I_NAPOJNICE As cls_izvj_Fin_PROMET_I_NAPOJNICE


            ' Passing _DateTime_Day as both start and end, together with DNEVNO, gives all three
            ' queries the same one-day range.
            _Finansijsko_KONOBARI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(_DateTime_Day, _DateTime_Day, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.DNEVNO)
            _Finansijsko_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(_DateTime_Day, _DateTime_Day, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.DNEVNO)


            _Finansijsko_Napojnice = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(_DateTime_Day, _DateTime_Day, mod_CONSTANTS.Enum_Period_Type.DNEVNO)

            _Finansijsko_PROMET_I_NAPOJNICE = New cls_izvj_Fin_PROMET_I_NAPOJNICE()

            _Finansijsko_PROMET_I_NAPOJNICE.SetData_ALL(_Finansijsko_KONOBARI, _Finansijsko_VRSTE_PLACANJA, _Finansijsko_Napojnice)

            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_MAIN()

            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()
            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()

            ' The full aggregate is built first and only then narrowed.
            ' Get_Promet_Napojnice_By_Konobar_ID picks one Konobar's figures by ID and name, and
            ' only that result reaches Param_Output.
            Dim _ALL_Konobar_Promet As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE = _Finansijsko_PROMET_I_NAPOJNICE.Get_Promet_Napojnice_By_Konobar_ID(_Konobar_ID, _Konobar_Name)


            Param_Output = _ALL_Konobar_Promet


        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR()

        Try

            'GET ALL KONOBAR PAYMENT FOR PERIOD

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)

            ' Because the dates fill slots 1 and 2, the Konobar ID and name move to slots 3 and 4,
            ' one slot later than in the daily variant above.
            Dim _Konobar_ID As Integer = CType(Param_Input_3, Integer)
            Dim _Konobar_Name As String = CType(Param_Input_4, String)

            Dim _Finansijsko_KONOBARI As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim _Finansijsko_VRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA


            Dim _Finansijsko_Napojnice As cls_izvj_Fin_NAPOJNICE

            Dim _Finansijsko_PROMET_I_NAPOJNICE As cls_izvj_Fin_PROMET_I_NAPOJNICE


            _Finansijsko_KONOBARI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(_DateTime_From, _DateTime_To, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.PERIOD)
            _Finansijsko_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(_DateTime_From, _DateTime_To, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.PERIOD)


            _Finansijsko_Napojnice = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(_DateTime_From, _DateTime_To, mod_CONSTANTS.Enum_Period_Type.PERIOD)

            _Finansijsko_PROMET_I_NAPOJNICE = New cls_izvj_Fin_PROMET_I_NAPOJNICE()

            _Finansijsko_PROMET_I_NAPOJNICE.SetData_ALL(_Finansijsko_KONOBARI, _Finansijsko_VRSTE_PLACANJA, _Finansijsko_Napojnice)

            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_MAIN()

            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()
            _Finansijsko_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()

            ' This does the same narrowing as the daily variant, but over the From–To range, and
            ' assigns the result to Param_Output directly.
            Param_Output = _Finansijsko_PROMET_I_NAPOJNICE.Get_Promet_Napojnice_By_Konobar_ID(_Konobar_ID, _Konobar_Name)


        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

#End Region
    ' IZVJESCE MATERIJALNO - Dnevno

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            ' The period type arrives in slot 7 as an Integer and is converted implicitly to
            ' Enum_Period_Type, which compiles only with Option Strict Off. No range check is
            ' made, so an undefined number is passed on as it is.
            Dim _DateTime_Period As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)

            ' The daily call passes Nothing in the end-date position, while the period variant
            ' further down passes the value from slot 2 there.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(_DateTime_From, Nothing, _DateTime_Period)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE()

        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU()

        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA()

        Try
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()

        Try
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE()

        Try

            ' The caller prepares a cls_izvj_Mat_POSEBNO in slot 1. The daily and period variants
            ' make the identical call, so anything that separates a daily report from a period
            ' report must be carried by that object. A slot holding another type throws
            ' InvalidCastException.
            Dim _Posebno_IZVJESCE As cls_izvj_Mat_POSEBNO = CType(Param_Input_1, cls_izvj_Mat_POSEBNO)

            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(_Posebno_IZVJESCE)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_Period As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)

            ' -1 and str_ALL occupy the Konobar ID and name positions. The _KONOBAR variants pass
            ' the values read from slots 3 and 4 there instead.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA_PO_GRUPAMA(_DateTime_From, Nothing, -1, mod_CONSTANTS.str_ALL, _DateTime_Period)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()

        Try

            ' Slot 2 is not read here, so the daily Konobar ID and name use slots 3 and 4 as the
            ' period variant does. This differs from the daily financial Konobar method, which
            ' reads them from slots 2 and 3.
            Dim _DateTime_Day As Date = CType(Param_Input_1, Date)

            Dim _Konobar_ID As Integer = CType(Param_Input_3, Integer)
            Dim _Konobar_Name As String = CType(Param_Input_4, String)

            Dim _DateTime_Period As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)


            ' Nothing fills the end-date position, as in the other daily material queries.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA_PO_GRUPAMA(_DateTime_Day, Nothing, _Konobar_ID, _Konobar_Name, _DateTime_Period)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub


    ' IZVJESCE - MATERIJALNO PERIOD (Promet artikala)

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)
            Dim _DateTime_Period As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)

            ' This is the same query as the daily variant, but slot 2 fills the end-date position
            ' that the daily call leaves as Nothing.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(_DateTime_From, _DateTime_To, _DateTime_Period)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE()

        Try
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU()

        Try
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA()

        Try
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()

        Try
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE()

        Try

            Dim _Posebno_IZVJESCE As cls_izvj_Mat_POSEBNO = CType(Param_Input_1, cls_izvj_Mat_POSEBNO)

            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(_Posebno_IZVJESCE)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)
            Dim _DateTime_Period As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)

            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA_PO_GRUPAMA(_DateTime_From, _DateTime_To, -1, mod_CONSTANTS.str_ALL, _DateTime_Period)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    Public Sub DoWork_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)
            Dim _Konobar_ID As Integer = CType(Param_Input_3, Integer)
            Dim _Konobar_Name As String = CType(Param_Input_4, String)
            Dim _DateTime_Period As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)

            ' The all-Konobar and single-Konobar period variants differ only in the ID and name
            ' arguments. The date range and slot-7 period type are read the same way in both.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA_PO_GRUPAMA(_DateTime_From, _DateTime_To, _Konobar_ID, _Konobar_Name, _DateTime_Period)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub


#Region "IZVJESCE - KNJIGA NORMATIVA"

    Public Sub DoWork_IZVJESCE_KNJIGA_NORMATIVA()

        Try

            ' Slot 1 converts to the article ID (0 if the slot is empty) and slot 2 to its name.
            ' Both go to the query unchanged.
            Dim _Id_Artikla As Integer = CType(Param_Input_1, Integer)
            Dim _Naziv_Artikla As String = CType(Param_Input_2, String)

            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_KNJIGA_NORMATIVA(_Id_Artikla, _Naziv_Artikla)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

#End Region
    ' IZVJESCE - ARTIKLI ODREDENE SIROVINE


    Public Sub DoWork_IZVJESCE_ARTIKALI_ODREDENE_SIROVINE()

        Try

            ' No input slots are read; the fixed -1 is the only argument.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_UDIO_SIROVINA_NORMATIVI(-1)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub

    ' IZVJESCE - TOP ARTIKLI LISTA ARTIKALA

    Public Sub DoWork_IZVJESCE_TOP_LISTA_ARTIKALA()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)

            ' This reuses the sold-articles query with a From–To range, but fixes the period type
            ' to PERIOD instead of reading slot 7. The caller therefore needs to fill only slots 1
            ' and 2.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(_DateTime_From, _DateTime_To, mod_CONSTANTS.Enum_Period_Type.PERIOD)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try
    End Sub


    ' Prodaja artikla po terminima (satima)
    Public Sub DoWork_IZVJESCE_PRODAJA_PO_SATIMA()

        Try
            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)

            ' Only the From–To range is passed; this query takes no period type.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_PRODAJA_ARTIKALA_PO_SATIMA(_DateTime_From, _DateTime_To)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    Public Sub DoWork_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA()

        Try
            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)
            ' Slot 3 must hold a cls_osn_ARTIKAL_Item, or the cast throws. The query takes the
            ' article first and the two dates after it, unlike the slot order.
            Dim _Artikal As cls_osn_ARTIKAL_Item = CType(Param_Input_3, cls_osn_ARTIKAL_Item)

            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_PRODAJA_ARTIKLA_O_DANIMA(_Artikal, _DateTime_From, _DateTime_To)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    ' DNEVNI PROMET
    Public Sub DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO()

        Try


        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    Public Sub DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA()

        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub


    Public Sub DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA()

        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub


    Public Sub DoWork_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA()

        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    ' Porez na potrosnju

    Public Sub DoWork_IZVJESCE_POREZ_NA_POTROSNJU()

        Try

            'VIŠE NIJE U UPOTREBI DA SE GRUPIRA PO GRUPAMA NEGO SAMO PO KATEGORIJAMA

            Dim _From As Date = CType(Param_Input_1, Date)
            Dim _To As Date = CType(Param_Input_2, Date)
            ' The slot-7 value is converted implicitly to the enum, as in the material reports,
            ' with no range check.
            Dim _Period_Type As mod_CONSTANTS.Enum_Period_Type = CType(Param_Input_7, Integer)

            ' The value returned by the per-category query is handed on unchanged as Param_Output.
            Dim _izvj_Fin_PreznaPotrosnju_PO_GRUPAMA As cls_izvj_Fin_PREZ_NA_POTROSNJU = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_PICA(_From, _To, _Period_Type)

            Param_Output = _izvj_Fin_PreznaPotrosnju_PO_GRUPAMA

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    ' MJESECNI PROMETI

    Public Sub DoWork_IZVJESCE_MJESECNI_PROMETI()

        Try

            ' The query takes no arguments, so no input slots need to be set before this runs.
            Param_Output = var_DatabaseObject.DBase_Izvjesca_Get_PROMET_PO_MJESCIMA()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    ' Izvjesce Profita

    Public Sub DoWork_IZVJESCE_PROFIT()

        Try


            Dim _DateTime_From As Date = CType(Param_Input_1, Date)
            Dim _DateTime_To As Date = CType(Param_Input_2, Date)

            Dim _Period_Type As mod_CONSTANTS.Enum_Period_Type = mod_CONSTANTS.Enum_Period_Type.PERIOD

            Param_Input_3 = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(_DateTime_From, _DateTime_To, mod_CONSTANTS.str_ALL, Nothing, Nothing, mod_CONSTANTS.Enum_Period_Type.PERIOD)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    ' Knjiga izlaznih računa

    Public Sub DoWork_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA()

        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    'PREGLEDI

    ' Svi Računi

    Public Sub DoWork_PREGLEDI_SVI_RACUNI()

        Try

            ' No input slots are read; the query is called without filter arguments.
            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_SVI()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

    ' Svi Računi za jedan dan

    Public Sub DoWork_PREGLEDI_SVI_RACUNI_ZA_DAN()

        Try

            Dim _DateTime_From As Date = CType(Param_Input_1, Date)

            ' Only slot 1 is read. The _DNEVNO query receives just that date, so slot 2 has no
            ' effect even if the caller set it.
            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DNEVNO(_DateTime_From)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString())
        End Try

    End Sub

End Class
