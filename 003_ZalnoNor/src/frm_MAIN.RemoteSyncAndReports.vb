Imports System.Net.Mail
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win
Imports Ionic.Zip
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows.Forms
Imports Gma.QrCodeNet.Encoding.Windows.Render
Imports Newtonsoft.Json
Imports BluePOS.mod_Android_SERVER
Imports System.Data.OleDb
Imports System.Threading.Thread

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form


#Region "ANDROID SERVER"

    ''' <summary>
    ''' Answers remote requests from Android devices by building delimited text replies out of the
    ''' form's working tables and report queries. The sync method packs waiters, article groups,
    ''' articles, terraces, tables, article notes, payment methods and order sequences into one
    ''' string. The message and report methods first check the per-device permission in
    ''' varConfig_BLUEPOS_SERVER_USERS before doing any work. Each method starts a status blink
    ''' through RemoteOrder_START_BLINK, and any exception becomes the reply "SERVER_ERR". The two
    ''' fields below are shared state: the sync reads them as divisors when it scales table
    ''' positions.
    ''' </summary>
    Private max_table_area_X As Integer
    ''' <summary>
    ''' Paired with max_table_area_X; both are read right after
    ''' mod_Android_Calculate_StoloviPanel_XY_MAX runs in the sync. If either is zero, the scaling
    ''' division gives infinity or NaN, CInt throws, and the whole sync reply becomes "SERVER_ERR".
    ''' </summary>
    Private max_table_area_Y As Integer

    '______________________________________________________________________________________________________________________________________
    Public Function RemoteOrder_StartOption_SYNC_DATA(in_AndroidSerial As String) As String
        ' The reply has eight sections in a fixed order, joined by "#". Inside a section each
        ' record ends with "=" and its fields are split by ";". An empty section is the single
        ' character "_". For example, two waiters and no groups start as "1;A=2;B=#_#...". The
        ' device parses by position, so the sections must not be reordered.
        Try
            RemoteOrder_START_BLINK(str_frmser_BLINK_SyncData)

            ' The working tables are re-initialised first so that the waiter table read below is
            ' current. in_AndroidSerial is not checked here, so any device gets the full sync.
            Call mod_KONOBAR.modKonobar_INIT_ALL_WORKING_TABLES()
            Dim SendMsg As String = ""
            Dim i As Integer

            '-----------------------------------------------------
            If var_DTable_KONOBARI.Rows.Count <> 0 Then
                For i = 0 To var_DTable_KONOBARI.Rows.Count - 1
                    Dim kn_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_KONOBARI.Rows(i).Item("kn_sifra"))
                    Dim konobar_name As String = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_KONOBARI.Rows(i).Item("kn_name"))
                    ' Every text field goes through the letter correction before it is
                    ' concatenated. Keep it that way for any field added to this reply.
                    konobar_name = mod_text_format_CORRECT_CROATIAN_LETTERS(konobar_name)
                    SendMsg &= "" & kn_id & ";" & konobar_name & "="
                Next
            Else
                SendMsg &= "_"
            End If

            '----------------------------------------------------
            SendMsg &= "#"
            If var_TouchArtikliObj.GrupeArtikala_DView.Count <> 0 Then
                For i = 0 To var_TouchArtikliObj.GrupeArtikala_DView.Count - 1
                    Dim tg_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TouchArtikliObj.GrupeArtikala_DView(i).Item("gt_id_pk"))
                    Dim gr_name As String = mod_convert_data_DB_To_APP_Get_TEXT(var_TouchArtikliObj.GrupeArtikala_DView(i).Item("gt_name"))
                    gr_name = mod_text_format_CORRECT_CROATIAN_LETTERS(gr_name)
                    ' Each group record is id;name;article count.
                    Dim br_art As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TouchArtikliObj.GrupeArtikala_DView(i).Item("broj_artikala"))
                    SendMsg &= "" & tg_id & ";" & gr_name & ";" & br_art & "="
                Next
            Else
                SendMsg &= "_"
            End If

            '----------------------------------------------------
            SendMsg &= "#"
            ' Setting Sort changes the shared DataView itself, so the chosen order stays in effect
            ' for other code that reads ListaArtikala_DView afterwards.
            If var_TouchArtikliObj.ListaArtikala_DView.Count <> 0 Then
                'SORT ACCORDING TO SETUP
                Select Case varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_REDOSLIJED
                    ' Modes 1 to 4 sort by code, name, price or the configured group order. Any
                    ' other value falls back to sorting by name, the same as mode 2.
                    Case 1
                        var_TouchArtikliObj.ListaArtikala_DView.Sort = "ar_sifra"
                    Case 2
                        var_TouchArtikliObj.ListaArtikala_DView.Sort = "ar_naziv"
                    Case 3
                        var_TouchArtikliObj.ListaArtikala_DView.Sort = "ar_cijena"
                    Case 4
                        var_TouchArtikliObj.ListaArtikala_DView.Sort = "gt_ar_order"
                    Case Else
                        var_TouchArtikliObj.ListaArtikala_DView.Sort = "ar_naziv"
                End Select

                For i = 0 To var_TouchArtikliObj.ListaArtikala_DView.Count - 1
                    Dim tg_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TouchArtikliObj.ListaArtikala_DView(i).Item("gt_id_pk"))
                    Dim ar_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TouchArtikliObj.ListaArtikala_DView(i).Item("ar_sifra"))
                    Dim ar_name As String = mod_convert_data_DB_To_APP_Get_TEXT(var_TouchArtikliObj.ListaArtikala_DView(i).Item("ar_naziv"))
                    ar_name = mod_text_format_CORRECT_CROATIAN_LETTERS(ar_name)
                    ' The short name is sent as an exact copy of the full name. The group field is
                    ' always "_". Both slots stay in the record because the device reads seven
                    ' fields per article.
                    Dim ar_short_name As String = ar_name
                    Dim ar_Jedinica As String = mod_convert_data_DB_To_APP_Get_TEXT(var_TouchArtikliObj.ListaArtikala_DView(i).Item("ar_jmj"))
                    ar_Jedinica = mod_text_format_CORRECT_CROATIAN_LETTERS(ar_Jedinica)
                    Dim ar_Cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(var_TouchArtikliObj.ListaArtikala_DView(i).Item("ar_cijena"))
                    Dim ar_Cijena_STR = mod_convert_data_DOUBLE_To_STRING(ar_Cijena)
                    Dim ar_Grupa As String = "_"
                    ' Article record layout: group id;article code;name;short name;unit;price;"_".
                    SendMsg &= "" & tg_id & ";" & ar_id & ";" & ar_name & ";" & ar_short_name & ";" & ar_Jedinica & ";" & ar_Cijena_STR & ";" & ar_Grupa & "="
                Next
            Else
                SendMsg &= "_"
            End If

            '---------------------------------------------------
            SendMsg &= "#"
            If var_TeraseStoloviObj.Terase_Dtable.Rows.Count <> 0 Then
                Dim broj_terasa = var_TeraseStoloviObj.Terase_Dtable.Rows.Count
                ' Only the first five terraces are sent. The table section below still sends every
                ' table, so tables may refer to terrace ids the device never received.
                If broj_terasa > 5 Then broj_terasa = 5
                For i = 0 To broj_terasa - 1
                    Dim terasa_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Terase_Dtable.Rows(i).Item("ts_id_pk"))
                    Dim terasa_name As String = mod_convert_data_DB_To_APP_Get_TEXT(var_TeraseStoloviObj.Terase_Dtable.Rows(i).Item("ts_name"))
                    terasa_name = mod_text_format_CORRECT_CROATIAN_LETTERS(terasa_name)
                    ' Each terrace record is id;name;number of tables on it.
                    Dim brojStolova As Integer = var_TeraseStoloviObj.GetBrojStolova_ForTerasaID(terasa_id)
                    SendMsg &= "" & terasa_id & ";" & terasa_name & ";" & brojStolova & "="
                Next
            Else
                SendMsg &= "_"
            End If

            Call mod_Android_Calculate_StoloviPanel_XY_MAX()

            '---------------------------------------------------
            SendMsg &= "#"
            If var_TeraseStoloviObj.Stolovi_Dtable.Rows.Count <> 0 Then
                For i = 0 To var_TeraseStoloviObj.Stolovi_Dtable.Rows.Count - 1
                    Dim terasa_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Stolovi_Dtable.Rows(i).Item("ts_id_fk"))
                    ' The table id sent to the device is st_name converted to an integer, not the
                    ' table's primary key.
                    Dim table_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Stolovi_Dtable.Rows(i).Item("st_name"))
                    Dim table_description As String = mod_convert_data_DB_To_APP_Get_TEXT(var_TeraseStoloviObj.Stolovi_Dtable.Rows(i).Item("st_description"))
                    table_description = mod_text_format_CORRECT_CROATIAN_LETTERS(table_description)
                    Dim table_pos_x As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Stolovi_Dtable.Rows(i).Item("st_pos_x"))
                    Dim table_pos_y As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(var_TeraseStoloviObj.Stolovi_Dtable.Rows(i).Item("st_pos_y"))

                    'NEW METHOD TO CALCULATE SCREEN AREA

                    table_pos_x = CInt((table_pos_x * Android_tableArea_WIDTH) / max_table_area_X)
                    ' Positions are rescaled into the Android area proportionally. For example, x
                    ' 400 with Android_tableArea_WIDTH 800 and a maximum of 1000 gives CInt(320000
                    ' / 1000) = 320. CInt rounds half to even.
                    table_pos_y = CInt((table_pos_y * Android_tableArea_HEIGTH) / max_table_area_Y)

                    SendMsg &= "" & terasa_id & ";" & table_id & ";" & table_description & ";" & table_pos_x & ";" & table_pos_y & "="
                Next
            Else
                SendMsg &= "_"
            End If

            '---------------------------------------------------
            SendMsg &= "#"
            ' Article notes: one ar_sifra;note record per row, so an article with several notes
            ' appears several times.
            Dim NapomeneIzbor As cls_osn_ARTIKLI_NAPOMENE = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_FULL()
            Dim dTable_napomene As DataTable = NapomeneIzbor.DTable_NAPOMENE_ARTIKLI
            If dTable_napomene.Rows.Count <> 0 Then
                For i = 0 To dTable_napomene.Rows.Count - 1
                    Dim ar_sifra As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(dTable_napomene.Rows(i).Item("ar_sifra"))
                    Dim napomena As String = mod_convert_data_DB_To_APP_Get_TEXT(dTable_napomene.Rows(i).Item("nr_napomena"))
                    napomena = mod_text_format_CORRECT_CROATIAN_LETTERS(napomena)
                    SendMsg &= "" & ar_sifra & ";" & napomena & "="
                Next
            Else
                SendMsg &= "_"
            End If

            '----------------------------------------------------
            SendMsg &= "#"
            'NACIN PLACANJA ANDROID YES / NO
            Dim dTable_NACIN_PLACANJA As DataTable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)
            ' The payment methods fetched with argument 1 go out as names only, with no id field.
            If dTable_NACIN_PLACANJA.Rows.Count <> 0 Then
                For i = 0 To dTable_NACIN_PLACANJA.Rows.Count - 1
                    Dim npl_naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(dTable_NACIN_PLACANJA.Rows(i).Item("np_name"))
                    npl_naziv = mod_text_format_CORRECT_CROATIAN_LETTERS(npl_naziv)
                    SendMsg &= "" & npl_naziv & "="
                Next
            Else
                SendMsg &= "_"
            End If

            '----------------------------------------------------
            SendMsg &= "#"
            Dim dTable_NARUDZBE_SLIJEDOVI As DataTable = var_DatabaseObject.DBase_Get_NARUDZBE_SLIJEDOVI()
            ' The order sequences are sent as their long names only. This is the last section, so
            ' its trailing "=" ends the reply.
            If dTable_NARUDZBE_SLIJEDOVI.Rows.Count <> 0 Then
                For i = 0 To dTable_NARUDZBE_SLIJEDOVI.Rows.Count - 1
                    Dim ns_naziv_long As String = mod_convert_data_DB_To_APP_Get_TEXT(dTable_NARUDZBE_SLIJEDOVI.Rows(i).Item("ns_naziv_long"))
                    ns_naziv_long = mod_text_format_CORRECT_CROATIAN_LETTERS(ns_naziv_long)
                    SendMsg &= "" & ns_naziv_long & "="
                Next
            Else
                SendMsg &= "_"
            End If

            Return SendMsg
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function
    '______________________________________________________________________________________________________________________________________
    Public Function RemoteOrder_StartOption_PORUKA(in_AndroidSerial As String, message As String) As String
        ' Returns "ERR_SERVICE_REJECTED" when the device lacks message permission. Otherwise it
        ' shows the text on this form through Remote_MESSAGE and confirms with "SEND_OK".
        Try
            RemoteOrder_START_BLINK(str_frmser_BLINK_Message)

            ' The blink above already runs before this check, so rejected devices still show
            ' activity on screen.
            Dim dozvola As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_PORUKA(in_AndroidSerial)
            If dozvola = False Then Return "ERR_SERVICE_REJECTED"

            'SHOW MSG
            Call Remote_MESSAGE(message)
            Return "SEND_OK"

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function
    '______________________________________________________________________________________________________________________________________
    Public Function RemoteOrder_StartOption_IZVJESCE_FINANCIJSKO(in_AndroidSerial As String,
                                                                 dateSTART As DateTime, dateEND As DateTime) As String
        ' Reply is the grand total for the period, then, if any waiter had turnover, "#" and
        ' records name;amount joined by "=". Unlike the sync reply there is no trailing separator.
        ' For example, two waiters give "total#A;x=B;y", and no rows gives just the total.
        Try
            RemoteOrder_START_BLINK(str_frmser_BLINK_FinIzvj)

            Dim dozvola As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_FINANCIJSKI_IZVJESTAJ_UKUPNO(in_AndroidSerial)
            If dozvola = False Then Return "ERR_SERVICE_REJECTED"

            ' The dates are passed through unchanged with the PERIOD type, so the range is
            ' whatever that query treats as inclusive.
            Dim PrometIZVJ As cls_izvj_Fin_KONOBARI = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA(dateSTART, dateEND, Enum_Period_Type.PERIOD)

            Dim SendMsg As String
            SendMsg = mod_convert_data_DOUBLE_To_STRING(PrometIZVJ.tot_TOTAL)

            If PrometIZVJ.Promet_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then
                SendMsg &= "#"

                Dim i As Integer
                Dim recCount = PrometIZVJ.Promet_PO_KONOBARIMA_DTable.Rows.Count
                For i = 0 To recCount - 1
                    If i <> 0 Then SendMsg &= "="
                    ' kn_name and TOTAL are converted implicitly from Object. A DBNull value there
                    ' throws, and the catch turns it into "SERVER_ERR".
                    Dim vrPl As String = PrometIZVJ.Promet_PO_KONOBARIMA_DTable.Rows(i).Item("kn_name")
                    vrPl = mod_text_format_CORRECT_CROATIAN_LETTERS(vrPl)
                    Dim iznos As Double = PrometIZVJ.Promet_PO_KONOBARIMA_DTable.Rows(i).Item("TOTAL")
                    SendMsg = SendMsg & vrPl & ";" & mod_convert_data_DOUBLE_To_STRING(iznos)
                Next

            End If

            Return SendMsg

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function
    '______________________________________________________________________________________________________________________________________
    Public Function RemoteOrder_StartOption_IZVJESCE_FINANCIJSKO_KONOBAR(in_AndroidSerial As String,
                                                                         kon_pswd As Integer, dateSTART As DateTime, dateEND As DateTime) As String
        ' The waiter is looked up by kon_pswd converted to text, before the permission check, so
        ' the blink can show the waiter's name, or "?" when nothing matched.
        Try
            Dim KonobarRow As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(CStr(kon_pswd))
            Dim KonobarName As String

            If Not KonobarRow Is Nothing Then
                KonobarName = mod_convert_data_DB_To_APP_Get_TEXT(KonobarRow.Item("kn_name"))
            Else
                KonobarName = "?"
            End If

            RemoteOrder_START_BLINK(str_frmser_BLINK_FinIzvj & " - " & KonobarName)

            Dim dozvola As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_FINANCIJSKI_IZVJESTAJ_KONOBAR(in_AndroidSerial)
            If dozvola = False Then Return "ERR_SERVICE_REJECTED"
            ' Permission is checked before the waiter lookup result, so a rejected device gets
            ' "ERR_SERVICE_REJECTED" even for an unknown code. Only permitted devices see
            ' "WEITER_ERR".
            If KonobarRow Is Nothing Then Return "WEITER_ERR"

            Dim kn_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(mod_convert_data_DB_To_APP_Get_INTEGER(KonobarRow.Item("kn_id_pk")))

            Dim kn_name As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(KonobarRow.Item("kn_name")))
            ' When start and end fall on the same calendar day, Nothing is passed instead of
            ' dateEND, whatever the times of day are. Otherwise dateEND is passed as is.
            Dim PrometIZVJ As cls_izvj_Fin_KONOBAR_PROMET = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_BY_KONOBAR_ID(dateSTART, IIf(dateSTART.Year = dateEND.Year And dateSTART.Month = dateEND.Month And dateSTART.Day = dateEND.Day, Nothing, dateEND), kn_id, kn_name)
            Dim SendMsg = ""

            'IZVOD
            SendMsg &= mod_text_format_CORRECT_CROATIAN_LETTERS(PrometIZVJ.Konobar_Name)
            SendMsg &= "#"
            SendMsg &= mod_convert_data_DOUBLE_To_STRING(PrometIZVJ.tot_TOTAL)

            If PrometIZVJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then
                SendMsg &= "#"

                Dim i As Integer
                Dim recCount = PrometIZVJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                For i = 0 To recCount - 1
                    If i <> 0 Then SendMsg &= "="
                    Dim vrPl As String = PrometIZVJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i).Item("np_name")
                    vrPl = mod_text_format_CORRECT_CROATIAN_LETTERS(vrPl)
                    Dim iznos As Double = PrometIZVJ.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i).Item("TOTAL")

                    SendMsg = SendMsg & vrPl & ";" & mod_convert_data_DOUBLE_To_STRING(iznos)
                Next
            End If

            Return SendMsg
        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function
    '______________________________________________________________________________________________________________________________________
    Public Function RemoteOrder_StartOption_IZVJESCE_STANJE_SKLADISTA(in_AndroidSerial As String,
                                                                 inTime As DateTime, Filter_kategorija As Integer, Filter_kolicina As Integer, SortIndex As Integer) As String
        ' Stock levels are computed from a fixed start of 1 January 2000 up to inTime. The
        ' quantity filter and the sort index arrive from the device as plain integers.
        Try

            RemoteOrder_START_BLINK(str_frmser_BLINK_Stanje_Skladista)

            Dim dozvola As Boolean = varConfig_BLUEPOS_SERVER_USERS.Dozvola_STANJE_SKLADISTA(in_AndroidSerial)
            If dozvola = False Then Return "ERR_SERVICE_REJECTED"

            Dim STANJE_SKLADISTA_VAR As cls_sklad_REPORT_Stanje_Osnovno = var_DatabaseObject.DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(New DateTime(2000, 1, 1), inTime)
            ' An empty stock list returns the bare "SKLAD", and so does the case below where every
            ' row is filtered out. The device gets no header or timestamp then.
            If STANJE_SKLADISTA_VAR.ResultList_STANJE_SKLADISTA.Rows.Count = 0 Then Return "SKLAD" 'EXIT
            Dim SendMsg As String = ""
            Dim ResMsg As String = ""
            Dim ResList As String = ""

            ' The header carries inTime formatted as day.month.year hour:minute. The record list
            ' is appended after the last "#".
            ResMsg = "SKLAD#" & inTime.ToString("dd.MM.yyyy HH:mm") & "#"

            ' 0 sorts by item name. Any other value sorts by quantity on hand, ascending.
            If SortIndex = 0 Then
                STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Sort = "SirName"
            Else
                STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Sort = "KolicinaNaSkladistu"
            End If

            For i = 0 To STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Count - 1

                Dim sir_id = mod_convert_data_DB_To_APP_Get_INTEGER(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirID"))
                Dim sir_name = mod_convert_data_DB_To_APP_Get_TEXT(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirName"))
                Dim kat_id = mod_convert_data_DB_To_APP_Get_INTEGER(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirKategorijaID"))
                Dim kat_name = mod_convert_data_DB_To_APP_Get_TEXT(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirKategorijaName"))
                Dim gru_id = mod_convert_data_DB_To_APP_Get_INTEGER(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirGrupaID"))
                Dim gru_name = mod_convert_data_DB_To_APP_Get_TEXT(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirGrupaName"))
                Dim kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("KolicinaNaSkladistu"))
                Dim min_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(STANJE_SKLADISTA_VAR.ResultListDView_STANJE_SKLADISTA.Item(i).Item("SirMinKolicina"))

                'FILTER KATEGORIJA
                Dim prolazi_kat As Boolean
                ' Category filter: 0 and any value above 4 let every row through. Values 1 to 4
                ' keep only rows whose category id equals the filter value.
                Select Case Filter_kategorija
                    Case 0 : prolazi_kat = True 'sve
                    Case 1 : If kat_id = 1 Then prolazi_kat = True Else prolazi_kat = False 'SIROVINA
                    Case 2 : If kat_id = 2 Then prolazi_kat = True Else prolazi_kat = False 'POLU PROIZVOD
                    Case 3 : If kat_id = 3 Then prolazi_kat = True Else prolazi_kat = False 'PROIZVOD
                    Case 4 : If kat_id = 4 Then prolazi_kat = True Else prolazi_kat = False 'ROBA-TRGOVCINA
                    Case Else : prolazi_kat = True
                End Select
                'FILTER KOLICINA
                Dim prolazi_kol As Boolean
                ' Quantity filter: 1 keeps negative stock and 2 keeps stock strictly below the
                ' item's minimum. For example, 3 against a minimum of 5 passes, but 5 against 5
                ' does not. Other values keep everything.
                Select Case Filter_kolicina
                    Case 0 : prolazi_kol = True 'sve
                    Case 1 : If kolicina < 0.0 Then prolazi_kol = True Else prolazi_kol = False ' STANJE < 0.0
                    Case 2 : If kolicina < min_Kolicina Then prolazi_kol = True Else prolazi_kol = False ' STANJE < MIN
                    Case Else : prolazi_kol = True
                End Select


                ' A row is sent only when it passes both filters. Records are joined by "=" with
                ' no trailing separator, and each holds id;name;category;group;quantity. The
                ' category and group ids are read but only their names are sent.
                If prolazi_kat = True And prolazi_kol = True Then
                    If ResList <> "" Then ResList &= "="
                    ResList &= "" & sir_id.ToString() & ";"
                    ResList &= "" & sir_name & ";"
                    ResList &= "" & kat_name & ";"
                    ResList &= "" & gru_name & ";"
                    ResList &= "" & mod_convert_data_DOUBLE_To_STRING(kolicina)
                End If

            Next

            If ResList = "" Then
                ResMsg = "SKLAD"
            Else
                ResMsg = ResMsg & ResList
            End If

            'UVIJEK PROVJERI ĆEVAPE
            ResMsg = mod_text_format_CORRECT_CROATIAN_LETTERS(ResMsg)

            Return ResMsg

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try

    End Function
    '______________________________________________________________________________________________________________________________________

#End Region

End Class
