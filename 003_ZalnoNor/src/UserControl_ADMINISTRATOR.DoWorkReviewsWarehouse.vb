' Work methods for the administrator control's report, fiscalization, warehouse and management
' screens. Each one reads its arguments from the shared Param_Input_1 to Param_Input_5 fields and
' casts them to the types it needs. It then calls one or more var_DatabaseObject methods and
' stores the single result in Param_Output. Any exception is caught and turned into text in
' Current_BW_Error_String, so nothing propagates to the caller. Because every method uses the same
' input, output and error fields, the caller has to fill the inputs before a method runs and must
' not start another until it finishes; it should also read the error string before trusting
' Param_Output.
Option Explicit On

Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    'TEMP VALUES

#Region "BW PREGLEDI"

    ''' <summary>
    ''' Slot 1 must already hold a cls_preg_Racuni_POSEBNA_Query built by the caller, and it is
    ''' passed on unchanged, so all filtering comes from that object. A slot holding a value that
    ''' can't be converted to the declared type makes the assignment throw, and the catch records
    ''' it.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_POSEBNI_RACUNI()
        Try
            Dim Qry As cls_preg_Racuni_POSEBNA_Query = Param_Input_1

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_POSEBNO(Qry)

        Catch ex As Exception
            ' ex.ToString carries the exception type, message and stack trace into
            ' mod_public_Get_DBase_ErrorMessage. Every Catch in this file does the same. The error
            ' string is only ever set, never cleared, and Param_Output keeps whatever it held
            ' before, so a caller reusing these fields should reset the error string before each
            ' run.
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Slots 1 and 2 form the date range, start then end; the same two-date pattern repeats in most
    ''' methods below.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_RACUNI_ZA_TVRTKE()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_TVRTKE(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_PREGLEDI_RACUNI_ZA_KRED_KARTICE()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_KREDITNE_KARTICE(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Besides the range, slot 3 must convert to an Integer payment-type id and slot 4 to a String
    ''' name; the caller supplies both, and both go to the query.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_RACUNI_PO_NACINU_PLACANJA()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Dim id_paytype As Integer = Param_Input_3
            Dim name_paytype As String = Param_Input_4

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_PAYTYPE(DateStart, DateEnd, id_paytype, name_paytype)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 3 carries a whole cls_osn_TVRTKA_Item rather than an id, and the item is passed on as
    ''' it is.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Dim TvrtkaItem As cls_osn_TVRTKA_Item = Param_Input_3


            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_TVRTKA(DateStart, DateEnd, TvrtkaItem)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Cancelled-invoice headers use the same start and end dates from slots 1 and 2 as the other
    ''' header lists.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_STORNIRANI_RACUNI()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_STORNO(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Only slot 1 is read and the end date is fixed at Date.MinValue. That is the only difference
    ''' from the period variant below, which calls the same DETALJNO query with a real end date from
    ''' slot 2.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Date.MinValue


            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    Public Sub DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2


            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same date inputs as the period variant, but routed to the separate DETALJNO_VRIJEME query.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO_VRIJEME(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Here slots 1 and 2 are the bounds of a range of numbers, not dates, and must convert to
    ''' Integer. For example, slots holding 100 and 150 pass BrojStart 100 and BrojEnd 150.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI()
        Try
            Dim BrojStart As Integer = Param_Input_1
            Dim BrojEnd As Integer = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO_BROJEVI(BrojStart, BrojEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
#End Region

#Region "BW FISKALIZACIJA"


    ''' <summary>
    ''' The fiscalization lists follow the same pattern: a start and end date from slots 1 and 2,
    ''' each passed to its own header query.
    ''' </summary>
    Public Sub DoWork_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2


            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PARAGON(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    Public Sub DoWork_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2


            Param_Output = _
                var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NAKNADNO_DOSTAVLJENI(DateStart, DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

#End Region

#Region "BW SKLADISTE"

    ''' <summary>
    ''' No inputs are read, and the INIT call's result becomes the output as is. The issue-note,
    ''' write-off and inventory INIT methods below work the same way.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_PRIMKE_UPIS()
        Try
            'daj max ID
            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_INIT()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    Public Sub DoWork_SKLADISTE_IZDATNICE_UPIS()
        Try
            'daj max ID
            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_INIT()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub


    Public Sub DoWork_SKLADISTE_OTPIS_UPIS()
        Try
            'daj max ID
            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_INIT()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Five inputs are copied into a new cls_sklad_PRIMKA_MAIN_Query: the range, the Is_All flag
    ''' from slot 3, and the supplier id and name from slots 4 and 5. Broj is set to the same fixed
    ''' value on every call rather than taken from an input.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_PRIMKE_PREGLED()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2
            Dim IsAll As Boolean = Param_Input_3
            Dim Dobavljac_ID As Integer = Param_Input_4
            Dim Dobavljac_NAME As String = Param_Input_5

            Dim Qry As New cls_sklad_PRIMKA_MAIN_Query
            Qry.DateStart = DateStart
            Qry.DateEnd = DateEnd
            Qry.Is_All = IsAll
            Qry.Dobavljac_ID = Dobavljac_ID
            Qry.Dobavljac_Name = Dobavljac_NAME
            Qry.Broj = ""

            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(Qry)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the receipt list, issue notes are filtered only by the range and the slot 3 Boolean,
    ''' passed as plain arguments instead of a query object.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_IZDATNICE_PREGLED()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2
            Dim IsAll As Boolean = Param_Input_3


            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_LISTA_IZDATNICA(DateStart,
                                                                                       DateEnd,
                                                                                       IsAll)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same three inputs and argument order as the issue-note list.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_OTPIS_PREGLED()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2
            Dim IsAll As Boolean = Param_Input_3


            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_LISTA_OTPISA(DateStart,
                                                                               DateEnd,
                                                                               IsAll)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_INVENTURA_UPIS()
        Try
            'daj max ID
            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_INIT()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes no inputs, and inventories are listed without any date filter.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_INVENTURA_PREGLED()
        Try
            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_LISTA_INVENTURA()

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_NEUSKLADENE_SIROVINE()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_ANALIZA_SKLADISTA()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every issue note, write-off and inventory and hands them to a
    ''' cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok through SetData. No recalculation is run in
    ''' this method; the filled object is the output. The slot inputs are ignored.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA()
        Try
            'dohvati SVE izdatnice
            Dim IzdatniceHeader_List As cls_sklad_IZDATNICA_List
            ' A fixed window from 1 January 2000 to 1 January 2100, with IsAll True, is used for
            ' both issue notes and write-offs. A document dated in 1999 falls outside this window.
            Dim DateStart As Date = New Date(2000, 1, 1)
            Dim DateEnd As Date = New Date(2100, 1, 1)
            IzdatniceHeader_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_IZDATNICA(DateStart,
                                                                                          DateEnd,
                                                                                          True)

            'dohvati SVE Otpise
            Dim OtpisHeader_List As cls_sklad_OTPIS_List
            OtpisHeader_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_OTPISA(DateStart,
                                                                                          DateEnd,
                                                                                          True)

            'dohvati SVE inventure
            Dim InvHeader_List As cls_sklad_INVENTURA_List
            InvHeader_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_INVENTURA()

            '---------------- napuni objekt -----------------------
            Dim obj As New cls_sklad_SERVIS_Rekalkulacija_Svih_Sklad_Dok

            ' SetData receives the lists in the order issue notes, write-offs, inventories. If any
            ' of the three queries threw, this line is never reached and Param_Output keeps its
            ' previous value.
            obj.SetData(IzdatniceHeader_List, OtpisHeader_List, InvHeader_List)


            Param_Output = obj

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The current and history views call the same NA_DAN query with the same two inputs. Any
    ''' difference between them comes only from the dates the caller puts in slots 1 and 2.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(DateStart,
                                                                                          DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2

            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(DateStart,
                                                                                          DateEnd)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The list object doubles as the query: setting Query_IS_ACTIVE to 1 before the call is the
    ''' filter, and no slot inputs are read.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_KALKULACIJA_ARTIKALA()
        Try
            Dim Qry_Artikli As New cls_osn_ARTIKAL_List
            Qry_Artikli.Query_IS_ACTIVE = 1

            Param_Output = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Qry_Artikli)

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' No database call is made here. Slot 1 must hold a cls_osn_ARTIKAL_Item, which
    ''' mod_object_to_object_Get_KALKULACIJA_ARTIKLA_From_ARTIKAL converts into the calculation item
    ''' that becomes the output.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_KALKULACIJA_ARTIKLA()
        Try
            Dim ArtikalItem As cls_osn_ARTIKAL_Item = Param_Input_1

            Dim obj As cls_man_KALKULACIJA_ARTIKLA_Item
            obj = mod_object_to_object_Get_KALKULACIJA_ARTIKLA_From_ARTIKAL(ArtikalItem)

            Param_Output = obj

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_NABAVA_UTROSAK_SIROVINE()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_KARTICA_SIROVINE()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    Public Sub DoWork_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF()
        Try

        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers three data sets for one raw material and packs them into a
    ''' cls_sklad_SERVIS_Auto_Izmjena_Normativa. These are the material's info for the period, the
    ''' share of materials in norms, and the articles sold in the period. The object is only filled
    ''' here, not run.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA()
        Try
            Dim SirovinaItem As cls_osn_SIROVINA_Item = Param_Input_1

            ' The start is fixed at 1 January 2000 while the end comes from slot 2. Both the
            ' material info and the sales therefore cover everything from that date up to the
            ' chosen day; for example, slot 2 holding 31 March 2015 gives 1 January 2000 to 31
            ' March 2015.
            Dim DateFrom As Date = New Date(2000, 1, 1)
            Dim DateTo As Date = Param_Input_2


            'dohvati info o sirovnini
            Dim obj_Sirovina_Info_Full As cls_sklad_REPORT_Sirovina_Info_Full

            ' SirovinaItem.ID is read here, so Nothing in slot 1 throws a NullReferenceException
            ' that the catch records. DateTo is passed twice, and the last argument is
            ' Date.MinValue.
            obj_Sirovina_Info_Full = var_DatabaseObject.DBase_Skladiste_Get_SIROVINA_INFO(SirovinaItem.ID,
                                                                                          DateFrom,
                                                                                          DateTo,
                                                                                          DateTo,
                                                                                          Date.MinValue)

            'dohvati UDIO Sirovina u normativima
            Dim NORMATIVI_List As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA

            ' This query reads nothing from the slots, so it returns the same request for every
            ' material.
            NORMATIVI_List = var_DatabaseObject.DBase_Izvjesca_Get_UDIO_SIROVINA_NORMATIVI(-1)


            'dohvati artikle koji su se prodavali u periodu
            Dim ProdaniArt_List As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno
            ProdaniArt_List = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(DateFrom,
                                                                                                DateTo,
                                                                                                Enum_Period_Type.PERIOD)

            '------ obradi MAIN jednog artikla  ------------
            Dim obj As New cls_sklad_SERVIS_Auto_Izmjena_Normativa

            obj.Obj_Sirovina_Info_Full = obj_Sirovina_Info_Full
            ' Only the ArticlesDTable of the sales result is kept. If the sales query returns
            ' Nothing, this line throws and the catch records it.
            obj.ProdaniArtikli_DTable = ProdaniArt_List.ArticlesDTable
            obj.Set_NORMATIVI(NORMATIVI_List)

            Param_Output = obj
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
#End Region

#Region "BW EKSTERNE PRIMKE"
    ''' <summary>
    ''' Slot 1 must hold a prepared cls_sklad_PRIMKA_EXT_Query, which is passed on unchanged.
    ''' </summary>
    Public Sub DoWork_SKLADISTE_EKSTERNE_PRIMKE()
        Try
            Dim Qry_EXT As cls_sklad_PRIMKA_EXT_Query = Param_Input_1
            Param_Output = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI_EXTERNAL(Qry_EXT)
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub
#End Region

#Region "BW MANAGEMENT"

    ''' <summary>
    ''' Same pass-through pattern, with a cls_man_KONZUMACIJA_Query taken from slot 1.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_KONZUMACIJE_LISTA()
        Try
            Dim Qry_KONZ As cls_man_KONZUMACIJA_Query = Param_Input_1
            Param_Output = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(Qry_KONZ)
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This method reads the general invoice header query for the period in slots 1 and 2, not a
    ''' consumption-specific query.
    ''' </summary>
    Public Sub DoWork_MANAGEMENT_KONZUMACIJE_NAPLATA()
        Try
            Dim DateStart As Date = Param_Input_1
            Dim DateEnd As Date = Param_Input_2
            Param_Output = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PERIOD(DateStart,
                                                                                         DateEnd)
        Catch ex As Exception
            Current_BW_Error_String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
        End Try
    End Sub

#End Region

End Class
