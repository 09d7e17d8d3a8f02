' Keeps the cash register's reference tables in module-wide memory and provides the menu actions
' that open stock, report and service screens. modKonobar_INIT_ALL_WORKING_TABLES must run before
' any lookup, because every modKonobar_Get_ function scans one of the public DataTables it fills.
' Each lookup compares converted cell values row by row and returns the first match, or else
' Nothing, an empty string, False or zero. Most StartOption routines first check a configuration
' flag and show a timed error box when the option is not allowed. They then fetch data through
' var_DatabaseObject, either directly or through a wait form whose DialogResult reports success or
' failure, and show a modal form. Errors are logged with a fixed numeric tag followed by the stack
' trace.
Option Strict Off
Option Explicit On

Imports Infragistics.Win

Module mod_KONOBAR

#Region "LOAD TABLES DATA IN MEMORY OnStart itd..."

    ''' <summary>
    ''' Active articles loaded by the init routine, narrowed to a code range when the article list
    ''' filter in configuration is on. The article lookups by code, barcode and id and the price
    ''' lookup all scan this table, and the touch-screen object is built from it.
    ''' </summary>
    Public var_DTable_ARTIKLI As DataTable
    ''' <summary>
    ''' Waiters and managers taken from the first table of the working dataset and read by the
    ''' login, code, barcode and name lookups. Rows whose kn_status differs from the waiter status
    ''' string are checked against the manager login settings.
    ''' </summary>
    Public var_DTable_KONOBARI As DataTable
    Public var_DTable_NACINI_PLACANJA As DataTable
    ''' <summary>
    ''' Tables taken from the fourth table of the working dataset. They are searched by st_id_pk,
    ''' st_name or st_description, and paired with var_DTable_TERASE to build var_TeraseStoloviObj.
    ''' </summary>
    Public var_DTable_STOLOVI As DataTable
    Public var_DTable_TERASE As DataTable
    ''' <summary>
    ''' Searched by modKonobar_Get_ADMINISTRATOR_Row, which accepts a match on either adm_password
    ''' or adm_rf_id.
    ''' </summary>
    Public var_DTable_ADMINISTRATORS As DataTable 'Iz ove tablice se provjerava lozinka sa konobarima, te se daju posebne ovlasti adminima - Poništavanje, Popusti, Brisanje računa itd...
    ''' <summary>
    ''' Courses read from the working dataset. modKonobar_Get_SLIJED_ByName_Row searches this table,
    ''' so it never finds the cancel row, which exists only in the selection copy.
    ''' </summary>
    Public var_DTable_SLIJEDOVI As DataTable
    ''' <summary>
    ''' Filled only by the init routine, as a Copy of var_DTable_SLIJEDOVI (schema and rows) plus
    ''' one extra row added with the values 0, 0, the cancel text and an empty string, in column
    ''' order. Changes made to this copy do not reach var_DTable_SLIJEDOVI.
    ''' </summary>
    Public var_DTable_SLIJEDOVI_TO_SELECT As DataTable 'Ovo je nov table koji je za select slijedove, jer on treba imat dodan i ponisti slijed... namjenski je napravljen za to
    Public var_DTable_MJESTA_IZDAVANJA As DataTable
    Public var_DTable_KASE As DataTable

    ''' <summary>
    ''' Top-selling articles. Filled only when the top-articles touch group is enabled and set to
    ''' Nothing otherwise, so every reader must allow for Nothing.
    ''' </summary>
    Public var_DTable_TOP_LISTA_ARTIKALA As DataTable

    Public var_DTable_PDV_GRUPE As DataTable

    ''' <summary>
    ''' System payment entries, looked up by sypl_id_pk to get their long or short name.
    ''' </summary>
    Public var_DTable_PLACANJA_SYS As DataTable

    ''' <summary>
    ''' Touch-screen groups with their articles, rebuilt on every init call from the groups that
    ''' hold at least one article.
    ''' </summary>
    Public var_TouchArtikliObj As cls_osn_GRUPA_TOUCH_SCREEN_List
    Public var_TeraseStoloviObj As cls_osn_TERASE_STOLOVI_List

    'UCITAVA SVE POTREBNO U MEMORIJU
    Public Sub modKonobar_INIT_ALL_WORKING_TABLES()
        ' Loads everything in one pass: the working dataset first, then the article list, the
        ' touch-screen groups and the optional top list, and finally the ten positional tables.
        ' Calling it again after data changes replaces every module-level reference. One Try
        ' covers the whole run, so a failure part way leaves new data in the tables assigned
        ' before the failure. The later tables keep what they held before, which is Nothing on the
        ' first call. The user then sees an error box and the stack trace is logged.
        Try

            ' The dataset is fetched first, so a database failure here ends the routine before any
            ' module variable is reassigned.
            Dim varDSet_WORK_TABLES As DataSet = var_DatabaseObject.DBase_Konobar_INIT_ALL_WORKING_TABLES()

            'OVAJ DIO JE POTREBAN JER SE OBJEKTI ARTIKLI MORAJU NA JEDNOM MJESTU NALAZITI KAKO SE 1. Neke OPERACIJE OBAVLJAJU NAD SVIM ARTIKLIMA ODJEDNOM - Import - Export, CIJENA STAVKE PRI PLACANJE 2. Kako mi imamo verziju u Konobar okruženju i imamo Toushe screen ekrane pa trebamo i ArtikliOBJECT 3. Nakon promjene, treba pozvati OVAJ Reload i na taj način se svi tabovi u memoriji update. 

            'A. GET ARTIKLI LIST I PRETVORI U POINTED LIST OBJ
            Dim varArtikliList As New cls_osn_ARTIKAL_List
            ' The active flag query is always set. The code range below is added only when the
            ' article list filter is switched on; otherwise every active article is returned.
            varArtikliList.Query_IS_ACTIVE = 1
            'Ako je isključen filter, koji je uključen u config F3 OPCIJE - onda se izvlače svi artikli
            If varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO = True Then
                varArtikliList.Query_POCETNA_SIFRA = varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_POCETNA
                varArtikliList.Query_ZAVRSNA_SIFRA = varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_ZAVRSNA
            End If
            'Napuni artikle
            varArtikliList = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(varArtikliList)
            ' The returned list object replaces the query object, and only its DataTable is kept
            ' at module level.
            var_DTable_ARTIKLI = varArtikliList.Lista_DTable

            'B. GET TOUCH SCREEN
            'Definiraj granice
            Dim var_Query_POCETNA_SIFRA_ARTIKLA As Int32 = -1
            ' Both bounds stay at -1 when the filter is off. With the filter on, for example codes
            ' 100 to 199, the touch-screen query receives the same two codes that narrowed the
            ' article table above.
            Dim var_Query_ZAVRSNA_SIFRA_ARTIKLA As Int32 = -1
            'Ako je isključen filter, koji je uključen u config F3 OPCIJE - onda se izvlače svi artikli
            If varConfig_LISTA_ARTIKALA_FILTER.v_UKLJUCENO = True Then
                var_Query_POCETNA_SIFRA_ARTIKLA = varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_POCETNA
                var_Query_ZAVRSNA_SIFRA_ARTIKLA = varConfig_LISTA_ARTIKALA_FILTER.v_Sifra_ZAVRSNA
            End If

            'Get List objekta
            Dim varObj_CL_GRUPA_TOUCH_SCREEN_List As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List
            ' The two True arguments are passed unchanged to the database layer. The returned
            ' object carries both the group table and the group-article table used below.
            varObj_CL_GRUPA_TOUCH_SCREEN_List = var_DatabaseObject.DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(var_Query_POCETNA_SIFRA_ARTIKLA, _
                                                                                                        var_Query_ZAVRSNA_SIFRA_ARTIKLA, _
                                                                                                        True, True)
            'C. GET TOP LIST OF SOLD ARTIKLES
            If varConfig_TOP_ARTIKLI_TOUCH_GROUP.Use_TopArtikliTouchGroup = True Then
                ' Broj_Artikala from configuration sets how many top articles the report query
                ' returns.
                var_DTable_TOP_LISTA_ARTIKALA = var_DatabaseObject.DBase_Izvjesca_Get_TOP_LISTA_ARTIKALA(varConfig_TOP_ARTIKLI_TOUCH_GROUP.Broj_Artikala)
            Else : var_DTable_TOP_LISTA_ARTIKALA = Nothing
            End If

            ' Clone copies only the column schema, so the filtered table starts empty with the
            ' same columns. ImportRow then adds each kept row together with its values and row
            ' state.
            Dim var_DTable_TOUCH_GRUPA_TO_USE As DataTable = varObj_CL_GRUPA_TOUCH_SCREEN_List.DTable_TOUCHSCREEN_GRUPE.Clone
            'Grupe koje imaju 0 artikala u sebi se ne prikazuju
            For Each dr As DataRow In varObj_CL_GRUPA_TOUCH_SCREEN_List.DTable_TOUCHSCREEN_GRUPE.Rows
                ' A group is dropped only when broj_artikala converts to 0. For example, groups
                ' with counts 3, 0 and 5 leave two rows.
                If Not mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dr.Item("broj_artikala")) = 0 Then var_DTable_TOUCH_GRUPA_TO_USE.ImportRow(dr)
            Next

            ' The touch object receives the filtered groups, the group-article table, the article
            ' table and the top list. The top list is Nothing when the top group is disabled.
            var_TouchArtikliObj = New cls_osn_GRUPA_TOUCH_SCREEN_List(var_DTable_TOUCH_GRUPA_TO_USE, varObj_CL_GRUPA_TOUCH_SCREEN_List.DTable_ARTIKLI, _
                                                                      var_DTable_ARTIKLI, var_DTable_TOP_LISTA_ARTIKALA)


            '===================================
            'Ostale standardne tablice
            '===================================
            var_DTable_KONOBARI = varDSet_WORK_TABLES.Tables(0)
            ' Tables are taken by position, from index 0 for waiters up to 9 for system payments.
            ' This order must match the order in which DBase_Konobar_INIT_ALL_WORKING_TABLES
            ' returns its result sets; a shift there silently puts the wrong data into each
            ' variable.
            var_DTable_NACINI_PLACANJA = varDSet_WORK_TABLES.Tables(1)
            var_DTable_TERASE = varDSet_WORK_TABLES.Tables(2)
            var_DTable_STOLOVI = varDSet_WORK_TABLES.Tables(3)
            var_DTable_SLIJEDOVI = varDSet_WORK_TABLES.Tables(4)
            var_DTable_MJESTA_IZDAVANJA = varDSet_WORK_TABLES.Tables(5)
            var_DTable_PDV_GRUPE = varDSet_WORK_TABLES.Tables(6)
            var_DTable_ADMINISTRATORS = varDSet_WORK_TABLES.Tables(7)
            var_DTable_KASE = varDSet_WORK_TABLES.Tables(8)
            var_DTable_PLACANJA_SYS = varDSet_WORK_TABLES.Tables(9)

            'Terase i stolovi
            var_TeraseStoloviObj = New cls_osn_TERASE_STOLOVI_List(var_DTable_TERASE, var_DTable_STOLOVI)

            'Kopija tabele slijedova, napraviti zato Što se mora u mnogim mjestima ponišiti slijed i zato je ova select
            'KOpirana tabela jer ako se mijenjala originalna tabela dolazilo se do pogrešnih vrijednosti
            var_DTable_SLIJEDOVI_TO_SELECT = var_DTable_SLIJEDOVI.Copy
            'Ubaci ručno ponisti u copy tabelu
            var_DTable_SLIJEDOVI_TO_SELECT.Rows.Add(0, 0, frm_SlijedItem_PONISTI, "")

        Catch ex As Exception

            ' The message box shows only ex.Message. The full ex.ToString goes to the error log
            ' with the fixed tag, and only after the box is closed, since ShowDialog blocks until
            ' then.
            Dim newErrMsg As New frm_Pub_MESSAGEBOX("Error loading working tables. - " & ex.Message, Enum_MessageBox.MSG_ERROR)
            newErrMsg.ShowDialog()

            mod_log_ErrorFileWrite("12567450" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Finds the first administrator whose adm_password or adm_rf_id equals the given text, so one
    ''' input field serves both a typed password and a card read. Trim is used only for the empty
    ''' check; the comparison uses the raw input, so " 1234" with a leading space does not match
    ''' "1234". A blank input, no match or any exception gives Nothing. A Nothing input throws on
    ''' Trim and is caught the same way.
    ''' </summary>
    Public Function modKonobar_Get_ADMINISTRATOR_Row(ByVal in_sifra As String) As DataRow
        Try
            If in_sifra.Trim = "" Then Return Nothing

            Dim i_row As Int32
            Dim var_tot_rows As Int32 = var_DTable_ADMINISTRATORS.Rows.Count
            Dim var_tableRow As DataRow = Nothing
            Dim varPasswordAdministratora As String
            Dim varRFindAdministratora As String

            For i_row = 0 To var_tot_rows - 1
                varPasswordAdministratora = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_ADMINISTRATORS.Rows(i_row).Item("adm_password"))
                varRFindAdministratora = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_ADMINISTRATORS.Rows(i_row).Item("adm_rf_id"))
                ' Or evaluates both comparisons, and either one is enough. The loop stops at the
                ' first matching row, so when values are duplicated the earlier row in table order
                ' wins.
                If in_sifra = varPasswordAdministratora Or in_sifra = varRFindAdministratora Then
                    var_tableRow = var_DTable_ADMINISTRATORS.Rows(i_row) : Exit For
                End If
            Next
            Return var_tableRow
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Resolves a login input against waiters and managers in table order. For each row, the status
    ''' picks which settings apply: a status equal to str_frmKonobar_Status_KONOBAR uses
    ''' varConfig_KONOBARSKI_DIO, and any other status uses varConfig_VODITELJSKI_DIO. Within those
    ''' settings, a match on kn_sifra counts only when code login is enabled, and a match on
    ''' kn_barcode only when card login is enabled. The first qualifying row is returned; empty
    ''' input, no match or an exception returns Nothing.
    ''' </summary>
    Public Function modKonobar_Get_KONOBAR_LOGIN_Row(ByVal in_password_rf_id As String) As DataRow
        Try
            If in_password_rf_id = "" Then Return Nothing

            Dim i_row As Int32
            Dim var_tot_rows As Int32 = var_DTable_KONOBARI.Rows.Count

            'SIFRA LETI BARCODE LETI
            Dim var_Temp_CONVERT_kn_sifra As String = "" : Dim var_Temp_CONVERT_kn_status As String = "" : Dim var_Temp_CONVERT_kn_barcode As String = ""
            ' -1 marks that no row has matched yet. It stays -1 when the loop ends without an Exit
            ' For, which leads to the Nothing return below.
            Dim var_Pozicija As Int32 = -1

            For i_row = 0 To var_tot_rows - 1
                ' Example: if waiters may log in only by card, a waiter whose kn_sifra is typed is
                ' not accepted. A manager with the same typed code is accepted when manager code
                ' login is on. In the nested single-line Ifs below, the Exit For belongs to the
                ' inner If, so the loop leaves only on an actual match.
                var_Temp_CONVERT_kn_status = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_KONOBARI.Rows(i_row).Item("kn_status"))
                var_Temp_CONVERT_kn_sifra = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_KONOBARI.Rows(i_row).Item("kn_sifra"))
                var_Temp_CONVERT_kn_barcode = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_KONOBARI.Rows(i_row).Item("kn_barcode"))

                'Prije je bilo samo konobari a sada aktivni konobari i voditelji
                If var_Temp_CONVERT_kn_status = str_frmKonobar_Status_KONOBAR Then
                    'Šifra
                    If varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_LOGIN_SIFRA = True Then If in_password_rf_id = var_Temp_CONVERT_kn_sifra Then var_Pozicija = i_row : Exit For
                    'Kartica
                    If varConfig_KONOBARSKI_DIO.var_CONFIG_Konobar_LOGIN_KARTICE = True Then If in_password_rf_id = var_Temp_CONVERT_kn_barcode Then var_Pozicija = i_row : Exit For
                Else
                    'Šifra
                    If varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_LOGIN_SIFRA = True Then If in_password_rf_id = var_Temp_CONVERT_kn_sifra Then var_Pozicija = i_row : Exit For
                    'Kartica
                    If varConfig_VODITELJSKI_DIO.var_CONFIG_Konobar_LOGIN_KARTICE = True Then If in_password_rf_id = var_Temp_CONVERT_kn_barcode Then var_Pozicija = i_row : Exit For
                End If

            Next
            If var_Pozicija <> -1 Then
                Return var_DTable_KONOBARI.Rows(var_Pozicija)
            Else : Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Looks up a waiter or manager by kn_sifra alone. Unlike the login lookup, it ignores status
    ''' and login settings. The first row in table order with an equal code is returned; empty
    ''' input, no match or an exception gives Nothing.
    ''' </summary>
    Public Function modKonobar_Get_KONOBAR_Row_BY_SIFRA(ByVal in_password As String) As DataRow
        Try
            If in_password = "" Then Return Nothing
            Dim var_Temp_CONVERT_kn_sifra As String = ""

            'SIFRA LETI BARCODE LETI
            Dim var_Temp_Return_Row As DataRow = Nothing

            For Each drKonobar As DataRow In var_DTable_KONOBARI.Rows
                var_Temp_CONVERT_kn_sifra = mod_convert_data_DB_To_APP_Get_TEXT(drKonobar.Item("kn_sifra"))
                'Šifra
                If in_password = var_Temp_CONVERT_kn_sifra Then var_Temp_Return_Row = drKonobar : Exit For
            Next
            Return var_Temp_Return_Row
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same scan as the code lookup, but against kn_barcode. The comparison is exact and
    ''' case-sensitive, and status and login settings are not consulted.
    ''' </summary>
    Public Function modKonobar_Get_KONOBAR_Row_BY_BAR_CODE(ByVal in_barcode As String) As DataRow
        Try
            If in_barcode = "" Then Return Nothing
            Dim var_Temp_Barcode As String = ""

            'SIFRA LETI BARCODE LETI
            Dim var_Temp_Return_Row As DataRow = Nothing

            For Each drKonobar As DataRow In var_DTable_KONOBARI.Rows
                var_Temp_Barcode = mod_convert_data_DB_To_APP_Get_TEXT(drKonobar.Item("kn_barcode"))
                'Barcode
                If in_barcode = var_Temp_Barcode Then var_Temp_Return_Row = drKonobar : Exit For
            Next
            Return var_Temp_Return_Row
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Returns kn_name of the first row whose converted kn_id_pk equals KonID, relying on Option
    ''' Strict Off to turn the cell value into the String result. An unknown id and an exception
    ''' both return an empty string, so callers cannot tell a missing waiter from a failure.
    ''' </summary>
    Public Function modKonobar_Get_KONOBAR_Name(ByVal KonID As Int32) As String
        Try
            Dim i_row As Int32
            Dim var_tot_rows As Int32 = var_DTable_KONOBARI.Rows.Count

            For i_row = 0 To var_tot_rows - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_KONOBARI.Rows(i_row).Item("kn_id_pk")) = KonID Then _
                Return var_DTable_KONOBARI.Rows(i_row).Item("kn_name")
            Next

            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Iz dataTABLE stolova vraća pojedini red sa svim podacima
    ''' </summary>
    ''' <param name="in_ID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function modKonobar_Get_STOL_Row(ByVal in_ID As Int32) As DataRow
        ' Linear search on st_id_pk. The returned row is the live DataRow of var_DTable_STOLOVI,
        ' so edits made to it change the shared table.
        Try

            Dim i_row As Int32
            Dim var_total_stolovi As Int32 = var_DTable_STOLOVI.Rows.Count

            For i_row = 0 To var_total_stolovi - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_STOLOVI.Rows(i_row).Item("st_id_pk")) = in_ID Then _
                Return var_DTable_STOLOVI.Rows(i_row)
            Next

            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Case-insensitive match on st_name, done by upper-casing both sides with the current culture;
    ''' for example "t5" matches a stored "T5". The first match wins. A Nothing argument throws on
    ''' ToUpper and the catch returns Nothing, as does no match.
    ''' </summary>
    Public Function modKonobar_Get_STOL_ByName_Row(ByVal table_Name As String) As DataRow
        Try

            Dim i_row As Int32
            Dim var_total_stolovi As Int32 = var_DTable_STOLOVI.Rows.Count
            Dim var_CONVERT_st_name As String 'UPPERCASE
            Dim var_CONVERT_st_description As String = "" 'UPPERCASE
            'DODAT CONVERSION IMENA U UPPERCASE
            For i_row = 0 To var_total_stolovi - 1
                var_CONVERT_st_name = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_STOLOVI.Rows(i_row).Item("st_name"))
                var_CONVERT_st_description = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_STOLOVI.Rows(i_row).Item("st_description"))
                If var_CONVERT_st_name.ToUpper = table_Name.ToUpper Then _
                Return var_DTable_STOLOVI.Rows(i_row)
            Next

            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same upper-case comparison as the name lookup, applied to st_description. Tables that share
    ''' a description resolve to the first one in table order.
    ''' </summary>
    Public Function modKonobar_Get_STOL_ByDescription_Row(ByVal table_Description As String) As DataRow
        Try
            Dim i_row As Int32
            Dim var_total_stolovi As Int32 = var_DTable_STOLOVI.Rows.Count

            Dim var_CONVERT_st_name As String 'UPPERCASE
            Dim var_CONVERT_st_description As String = "" 'UPPERCASE
            'DODAT CONVERSION IMENA U UPPERCASE
            For i_row = 0 To var_total_stolovi - 1
                var_CONVERT_st_name = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_STOLOVI.Rows(i_row).Item("st_name"))
                var_CONVERT_st_description = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_STOLOVI.Rows(i_row).Item("st_description"))
                If var_CONVERT_st_description.ToUpper = table_Description.ToUpper Then _
                Return var_DTable_STOLOVI.Rows(i_row)
            Next

            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Finds the first article whose ar_sifra converts to the given integer. Only articles loaded
    ''' at init are searched, so an article outside the configured code range is not found even if
    ''' it exists in the database. No match falls through to the final Return Nothing.
    ''' </summary>
    Public Function modKonobar_Get_ARTIKAL_BySifra_Row(ByVal in_code As Int32) As DataRow
        Try
            Dim i_row As Int32
            Dim var_total_articles As Int32 = var_DTable_ARTIKLI.Rows.Count

            For i_row = 0 To var_total_articles - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_ARTIKLI.Rows(i_row).Item("ar_sifra")) = in_code Then _
                Return var_DTable_ARTIKLI.Rows(i_row)
            Next

        Catch ex As Exception
            Return Nothing
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Exact, case-sensitive comparison of the ar_barcode text with the input. Unlike the waiter
    ''' lookups, there is no empty-input guard, so an empty input is compared like any other value.
    ''' </summary>
    Public Function modKonobar_Get_ARTIKAL_ByBarCode_Row(ByVal in_code As String) As DataRow
        Try
            Dim i_row As Int32
            Dim var_total_articles As Int32 = var_DTable_ARTIKLI.Rows.Count

            For i_row = 0 To var_total_articles - 1
                If mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_ARTIKLI.Rows(i_row).Item("ar_barcode")) = in_code Then _
                Return var_DTable_ARTIKLI.Rows(i_row)
            Next

        Catch ex As Exception
            Return Nothing
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the price held in the named column for the article whose ar_id_pk equals in_ID. If
    ''' that price rounds to 0.00 at two decimals, ar_cijena is returned instead, so a blank
    ''' alternative price falls back to the base price. For example, a column value of 0.004 rounds
    ''' to 0.00 and an ar_cijena of 12.50 is returned, while 0.006 rounds to 0.01 and is kept. No
    ''' matching id, or a column name that does not exist in the table, yields 0.0.
    ''' </summary>
    Public Function modKonobar_Get_ARTIKAL_CIJENA_By_ID_CijenaColumn(ByVal in_ID As Int32, ByVal in_cijena_ColumnName As String) As Double
        Dim var_CijenaColumn As Double = 0.0
        Try
            Dim i_row As Int32
            Dim var_total_articles As Int32 = var_DTable_ARTIKLI.Rows.Count

            For i_row = 0 To var_total_articles - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_ARTIKLI.Rows(i_row).Item("ar_id_pk")) = in_ID Then
                    var_CijenaColumn = mod_convert_data_DB_To_APP_Get_DOUBLE(var_DTable_ARTIKLI.Rows(i_row).Item(in_cijena_ColumnName))

                    'ZAŠTITA OD PRIKAZA 0 cijene
                    If mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_CijenaColumn, 2) = 0.0 Then _
                    var_CijenaColumn = mod_convert_data_DB_To_APP_Get_DOUBLE(var_DTable_ARTIKLI.Rows(i_row).Item("ar_cijena"))

                    Exit For
                End If
            Next

            Return var_CijenaColumn
        Catch ex As Exception
            Return 0.0
        End Try
    End Function


    'PLACANJA
    Public Function modKonobar_Get_NACIN_PLACANJA_REPREZENTACIJA_Row() As DataRow
        ' Returns the first payment type in table order whose np_category_fk converts to 5, or
        ' Nothing when no row has that value.
        Try
            Dim i_row As Int32
            Dim var_total_placanja As Int32 = var_DTable_NACINI_PLACANJA.Rows.Count
            Dim var_PayCAT_ID As Int32

            For i_row = 0 To var_total_placanja - 1
                var_PayCAT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_category_fk"))

                If var_PayCAT_ID = 5 Then Return var_DTable_NACINI_PLACANJA.Rows(i_row)
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same scan with category value 2. When several payment types share that category, only the
    ''' first one is ever returned.
    ''' </summary>
    Public Function modKonobar_Get_NACIN_PLACANJA_GOTOVINA_Row() As DataRow
        Try
            Dim i_row As Int32
            Dim var_total_placanja As Int32 = var_DTable_NACINI_PLACANJA.Rows.Count
            Dim var_PayCAT_ID As Int32

            For i_row = 0 To var_total_placanja - 1
                var_PayCAT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_category_fk"))
                If var_PayCAT_ID = 2 Then Return var_DTable_NACINI_PLACANJA.Rows(i_row)
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    'Ne treba nigdje OSTALO kategorija
    Public Function modKonobar_Get_NACIN_PLACANJA_OSTALO_Row() As DataRow
        ' Requires both category 7 and an upper-cased np_name equal to OSTALO, so another
        ' category-7 payment type with a different name is skipped. And evaluates both sides, so
        ' the name is read for every row.
        Try
            Dim i_row As Int32
            Dim var_total_placanja As Int32 = var_DTable_NACINI_PLACANJA.Rows.Count
            Dim var_PayCAT_ID As Int32 = -1
            Dim var_Name_paycat As String = ""

            For i_row = 0 To var_total_placanja - 1
                var_PayCAT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_category_fk"))
                var_Name_paycat = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_name"))

                If var_PayCAT_ID = 7 And var_Name_paycat.ToUpper = "OSTALO" Then Dim drPaycat As DataRow = var_DTable_NACINI_PLACANJA.Rows(i_row) : Return drPaycat
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    'Ova funkcija je napravljena jer se pay typeovi iz artikala u artikal tipovima dodjeljuju po imenu, A NE ID-u
    Public Function modKonobar_Get_NACIN_PLACANJA_ByName_Row(ByVal payTypeName As String) As DataRow

        ' Compares the caller's name with each np_name after the stored name has passed through
        ' mod_text_format_CORRECT_CROATIAN_LETTERS, lower-casing both sides. Only the stored side
        ' is corrected, so the caller must pass a name already in corrected form for it to match.
        Try
            Dim i_row As Int32
            Dim var_total_placanja As Int32 = var_DTable_NACINI_PLACANJA.Rows.Count
            Dim payTypeName_UNICODE As String

            For i_row = 0 To var_total_placanja - 1

                payTypeName_UNICODE = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_name"))
                payTypeName_UNICODE = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(payTypeName_UNICODE)

                If payTypeName.ToLower = payTypeName_UNICODE.ToLower Then Return var_DTable_NACINI_PLACANJA.Rows(i_row)
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Finds the payment type with the given np_id_pk. The converted id is held in a String
    ''' variable, and under Option Strict Off the comparison converts between the two types
    ''' implicitly. An id that is not present returns Nothing.
    ''' </summary>
    Public Function modKonobar_Get_NACIN_PLACANJA_ByID_Row(ByVal payTypeID As Int32) As DataRow

        Try
            Dim i_row As Int32
            Dim var_total_placanja As Int32 = var_DTable_NACINI_PLACANJA.Rows.Count
            Dim payTypeID_UNICODE As String

            For i_row = 0 To var_total_placanja - 1

                payTypeID_UNICODE = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_id_pk"))

                If payTypeID = payTypeID_UNICODE Then Return var_DTable_NACINI_PLACANJA.Rows(i_row)
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' General form of the fixed-category lookups above: it returns the first payment type whose
    ''' np_category_fk equals in_mainCategory_ID. With category 2 it yields the same row as the cash
    ''' lookup.
    ''' </summary>
    Public Function modKonobar_Get_NACIN_PLACANJA_By_MainCategory_ID(ByVal in_mainCategory_ID As Int32) As DataRow
        Try
            Dim i_row As Int32
            Dim var_total_placanja As Int32 = var_DTable_NACINI_PLACANJA.Rows.Count
            Dim var_PayCAT_ID As Int32 = -1
            Dim var_Name_paycat As String = ""

            For i_row = 0 To var_total_placanja - 1
                var_PayCAT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_category_fk"))
                var_Name_paycat = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_NACINI_PLACANJA.Rows(i_row).Item("np_name"))

                If var_PayCAT_ID = in_mainCategory_ID Then Dim drPaycat As DataRow = var_DTable_NACINI_PLACANJA.Rows(i_row) : Return drPaycat
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Matches ns_naziv_long after letter correction, ignoring case. It searches
    ''' var_DTable_SLIJEDOVI, not the selection copy. A Nothing argument throws on ToLower and is
    ''' caught, returning Nothing.
    ''' </summary>
    Public Function modKonobar_Get_SLIJED_ByName_Row(ByVal in_SlijedName As String) As DataRow
        Try
            Dim i_row As Int32
            Dim var_total As Int32 = var_DTable_SLIJEDOVI.Rows.Count
            Dim var_SysSlijedLongConv As String
            For i_row = 0 To var_total - 1

                var_SysSlijedLongConv = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_SLIJEDOVI.Rows(i_row).Item("ns_naziv_long"))
                var_SysSlijedLongConv = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(var_SysSlijedLongConv)

                If var_SysSlijedLongConv.ToLower = in_SlijedName.ToLower Then _
                Return var_DTable_SLIJEDOVI.Rows(i_row)
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    'MJESTA IZDAVANJA koja se ne ispisuju
    Public Function modKonobar_Get_MJESTO_IZDAVANJA_VEZANO(ByVal in_MjIzdavanja_ID As Int32) As Boolean
        ' Returns mi_vezano for the place of issue with the given id, or False when no row
        ' matches. The loop does not stop at a match, so if two rows share an id the later one
        ' decides. An id of -1 skips every row and returns False.
        Dim varReturnBool = False
        Try
            For Each drMJ As DataRow In var_DTable_MJESTA_IZDAVANJA.Rows

                If in_MjIzdavanja_ID <> -1 Then
                    If in_MjIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(drMJ.Item("mi_id_pk")) Then varReturnBool = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(drMJ.Item("mi_vezano")))

                End If

            Next

            Return varReturnBool
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same rules as the previous function, but reads mi_vezano_ispis.
    ''' </summary>
    Public Function modKonobar_Get_MJESTO_IZDAVANJA_VEZANO_ISPIS(ByVal in_MjIzdavanja_ID As Int32) As Boolean
        Dim varReturnBool = False
        Try
            For Each drMJ As DataRow In var_DTable_MJESTA_IZDAVANJA.Rows

                If in_MjIzdavanja_ID <> -1 Then
                    If in_MjIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(drMJ.Item("mi_id_pk")) Then varReturnBool = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(drMJ.Item("mi_vezano_ispis")))
                End If

            Next

            Return varReturnBool
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns sypl_name_long for the first system payment row with the given id. The empty default
    ''' is returned when no row matches or on any exception.
    ''' </summary>
    Public Function modKonobar_Get_SYS_PLACANJE_NAME_LONG_BY_ID(ByVal in_ID As Int32) As String
        Dim var_CONVERT_sypl_id As Int32
        Dim var_SysPL_Name_LONG As String = ""
        Try
            Dim i_row As Int32
            Dim var_total_SysPaycat As Int32 = var_DTable_PLACANJA_SYS.Rows.Count

            For i_row = 0 To var_total_SysPaycat - 1

                var_CONVERT_sypl_id = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_PLACANJA_SYS.Rows(i_row).Item("sypl_id_pk"))
                If var_CONVERT_sypl_id = in_ID Then var_SysPL_Name_LONG = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_PLACANJA_SYS.Rows(i_row).Item("sypl_name_long")) : Exit For

            Next

            Return var_SysPL_Name_LONG

        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Counterpart of the long-name lookup that reads sypl_name_short, with the same empty result
    ''' on no match or error.
    ''' </summary>
    Public Function modKonobar_Get_SYS_PLACANJE_NAME_SHORT_BY_ID(ByVal in_ID As Int32) As String
        Dim var_CONVERT_sypl_id As Int32
        Dim var_SysPL_Name_SHORT As String = ""
        Try
            Dim i_row As Int32
            Dim var_total_SysPaycat As Int32 = var_DTable_PLACANJA_SYS.Rows.Count

            For i_row = 0 To var_total_SysPaycat - 1

                var_CONVERT_sypl_id = mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_PLACANJA_SYS.Rows(i_row).Item("sypl_id_pk"))
                If var_CONVERT_sypl_id = in_ID Then var_SysPL_Name_SHORT = mod_convert_data_DB_To_APP_Get_TEXT(var_DTable_PLACANJA_SYS.Rows(i_row).Item("sypl_name_short")) : Exit For

            Next

            Return var_SysPL_Name_SHORT

        Catch ex As Exception
            Return ""
        End Try
    End Function

#End Region

#Region "START OPTIONS"

    ''' <summary>
    ''' Shows the about form modally. Forms opened with ShowDialog are not disposed when they close,
    ''' so Dispose is called afterwards. If ShowDialog throws, Dispose is skipped and only the log
    ''' entry is written.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_O_PROGRAMU()
        Try
            'SETTINGS

            Dim Frm_INFO_POMOC As New frm_Service_Info_O_PROGRAMU
            Frm_INFO_POMOC.ShowDialog()

            Frm_INFO_POMOC.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("23200000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the system discount form only when the waiter settings allow it. After the form
    ''' closes, the main form's discount display is refreshed whatever the dialog result was. A
    ''' disallowed option shows a timed error box instead.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SISTEMSKI_POPUST(ByVal in_KonobarSettings As cls_settings_konobar)
        Try
            'SETTINGS

            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_SISTEMSKI_POPUST = True Then
                Dim frm_SysPopust As New frm_Service_AutoZadaci_SISTEMSKI_POPUST
                frm_SysPopust.ShowDialog()
                'Na gumb dodaj sistemski popust update...
                memfrm_frmMain.UpdateDisplay_POPUST()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("23203352" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' DisplayCurrentConfig is called before ShowDialog, so the form opens already showing the
    ''' current fiscalisation configuration. The main form's fiscal info is refreshed after the form
    ''' closes.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_FISKALIZACIJA_STATUS(ByVal in_KonobarSettings As cls_settings_konobar)
        Try
            'SETTINGS
            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS = True Then

                Dim frm_FisMainServInfo As New frm_Service_Pod_Fiskal_STATUS
                frm_FisMainServInfo.DisplayCurrentConfig()
                frm_FisMainServInfo.ShowDialog()

                'Update forme
                memfrm_frmMain.DisplayFiskalizacijaInfo()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("23200003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same permission flag as the status option. Unsigned receipts are fetched for a
    ''' fixed range spanning a whole century, so the date bounds do not narrow the list. The
    ''' receipts are handed to the delivery form, and the main form's fiscal info is refreshed after
    ''' that form closes.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_FISKALIZACIJA_NAKNADNO_POTPISIVANJE(ByVal in_KonobarSettings As cls_settings_konobar)
        Try
            'SETTINGS
            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS = True Then

                'Get nepotpisane racune
                Dim varListaRacunaNEPOTPISANI As cls_preg_Racuni_FISK_NEPOTPISANI_List = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(New Date(2000, 1, 1), New Date(2100, 1, 1))

                Dim varFrmObj_RACUN_dostava As New frm_Manag_RACUN_Dostava_Nepotpisanih
                varFrmObj_RACUN_dostava.SetData(varListaRacunaNEPOTPISANI)
                varFrmObj_RACUN_dostava.ShowDialog()

                'Update forme
                memfrm_frmMain.DisplayFiskalizacijaInfo()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200163" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the stock menu and, on OK, acts on the name of the pressed button. Entry options need
    ''' their setting to be anything other than NONE, while list options need exactly VODITELJSKI.
    ''' So with receipts set to a mode that is neither NONE nor VODITELJSKI, a user can enter a
    ''' receipt but cannot open the receipt list. The availability option has no permission check
    ''' and is the only one that uses the open receipt. An unknown button name or a non-OK result
    ''' does nothing.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_IZBORNIK(ByVal inOtvRacun As cls_main_OTVORENI_RACUN, ByVal in_KonobarSettings As cls_settings_konobar)
        Try
            'SETTINGS
            'DISPLAYING MENU
            Dim frm_Skladiste_Options As New frm_Konobar_OPCIJE_SKLADISTE()
            frm_Skladiste_Options.ShowDialog()

            If frm_Skladiste_Options.DialogResult = Windows.Forms.DialogResult.OK Then
                'In case of canceling, exit procedure


                Select Case frm_Skladiste_Options.Sel_Btn_Name

                    Case "btn_Option_STANJE_SKLADISTA"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_PREGLED = True Then
                            mod_StartOpt_StartOption_SKLADISTE_STANJE()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If
                    Case "btn_Option_UPIS_PRIMKE"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_PRIMKE <> Enum_Konobar_Mode.NONE Then
                            mod_StartOpt_StartOption_SKLADISTE_PRIMKE_UPIS()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If

                    Case "btn_Option_LISTA_PRIMKI"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_PRIMKE = Enum_Konobar_Mode.VODITELJSKI Then
                            mod_StartOpt_StartOption_SKLADISTE_PRIMKE_LISTA()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If
                    Case "btn_Option_UPIS_IZDATNICE"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_IZDATNICE <> Enum_Konobar_Mode.NONE Then
                            mod_StartOpt_StartOption_SKLADISTE_IZDATNICE_UPIS()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If
                    Case "btn_Option_LISTA_IZDATNICA"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_IZDATNICE = Enum_Konobar_Mode.VODITELJSKI Then
                            mod_StartOpt_StartOption_SKLADISTE_IZDATNICE_LISTA()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If

                    Case "btn_Option_UPIS_OTPISA"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_OTPISI <> Enum_Konobar_Mode.NONE Then
                            mod_StartOpt_StartOption_SKLADISTE_OTPISI_UPIS()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If
                    Case "btn_Option_LISTA_OTPISA"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_OTPISI = Enum_Konobar_Mode.VODITELJSKI Then
                            mod_StartOpt_StartOption_SKLADISTE_OTPISI_LISTA()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If

                    Case "btn_Option_UPIS_INVENTURE"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_INVENTURE <> Enum_Konobar_Mode.NONE Then
                            mod_StartOpt_StartOption_SKLADISTE_INVENTURE_UPIS()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If
                    Case "btn_Option_LISTA_INVENTURA"
                        If in_KonobarSettings.var_CONFIG_Konobar_SKLADISTE_INVENTURE = Enum_Konobar_Mode.VODITELJSKI Then
                            mod_StartOpt_StartOption_SKLADISTE_INVENTURE_LISTA()
                        Else
                            Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                            PopisRadniNaloga_ERROR.ShowDialog()
                        End If
                    Case "btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN"

                        ' The open receipt is converted into the archive receipt type, which is
                        ' the type the availability check takes.
                        Dim inRacunArchive As cls_main_RACUN = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_RACUN_ARCHIVE_From_RACUN_OTVORENI(inOtvRacun)
                        mod_StartOpt_StartOption_SKLADISTE_DOSTUPNOST_SIROVINA_ZA_RACUN(inRacunArchive)
                End Select

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("23200004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'SKLADISTE
    Public Sub mod_StartOpt_StartOption_SKLADISTE_STANJE()
        ' Shows stock as of a chosen moment. Yes on the two-option dialog keeps the fixed start
        ' and the current time truncated to whole seconds. No asks for a day and then an hour and
        ' minute, and the end becomes that day at that time with zero seconds; for example, a
        ' chosen 18:30 gives an end of 18:30:00 on that day. Cancelling the choice, the day or the
        ' time leaves without a query. Database errors are shown through
        ' mod_public_Get_DBase_ErrorMessage and logged.
        Try

            'SELECT WAY OF LISTING, CURRENT or REGUALR DATE - UNIQUE DATE
            Dim frmInputType As New frm_Input_TWO_OPTIONS(str_UC_Konobar_Select_Skladiste_Msg, str_UC_Konobar_Select_Skladiste_TRENUTNO, str_UC_Konobar_Select_Skladiste_POVIJEST)
            frmInputType.ShowDialog()

            Dim var_StartDate As New Date(2000, 1, 1, 0, 0, 0) '2000.01.01 00:00:00
            ' Built from the parts of Now rather than from Now itself, so the milliseconds are
            ' dropped.
            Dim var_EndDate As New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

            'SUBMIT EVENT - GET DATE TIME FROM USER
            If frmInputType.DialogResult = Windows.Forms.DialogResult.Yes Then

            ElseIf frmInputType.DialogResult = Windows.Forms.DialogResult.No Then

                memFrm_Izvj_SelectDay.ShowDialog()

                If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim varDay As Date = memFrm_Izvj_SelectDay.var_SelectedDay

                    Dim newTimeSelect As New frm_Pub_SELECT_TIME
                    ' The time form is prefilled with the current hour and minute, and shows the
                    ' chosen day formatted as dd.MM.yyyy.
                    newTimeSelect.SetData(str_frmQueryTime_STANJE_SKLADISTA, str_frmQueryTime_SELECTED_DATE, varDay.ToString("dd.MM.yyyy"), _
                                          Now.Hour, Now.Minute)

                    newTimeSelect.ShowDialog()
                    'Once selected hour: minute - set new searching datetime...

                    'KOd otkazivanja neka se izlazi...
                    If newTimeSelect.DialogResult <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    Else
                        var_StartDate = New Date(2000, 1, 1, 0, 0, 0) '2000.01.01 00:00:00
                        var_EndDate = New Date(varDay.Year, varDay.Month, varDay.Day, newTimeSelect.var_Selected_HOUR, newTimeSelect.var_Selected_MINUTE, 0)

                    End If

                Else : Exit Sub
                End If
            Else : Exit Sub
            End If

            Dim varSkladStanje As cls_sklad_REPORT_Stanje_Osnovno = var_DatabaseObject.DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(var_StartDate, var_EndDate)
            Dim NewFrmSkladListAnalitika As New frm_Skladiste_Report_SKLADISTE_OSNOVNO
            NewFrmSkladListAnalitika.SetData(varSkladStanje, Enum_SkladVrijeme.TRENUTNO_STANJE)
            NewFrmSkladListAnalitika.ShowDialog()

        Catch ex As Exception

            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("23200005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a period, widens it to whole days, and loads the receipt list through the
    ''' background wait form with a supplier id of -1 and an empty supplier name and number. OK
    ''' means the wait form's ResObj holds the list. Abort means m_bw_ErrMess holds an error text to
    ''' show. Any other result is ignored. Retry from the list form starts a new receipt entry.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_PRIMKE_LISTA()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varNadnevakSelected_START As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varNadnevakSelected_END As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                'Query setup
                Dim varQueryObj As New cls_sklad_PRIMKA_MAIN_Query

                ' Example: a period picked as 09:15 on one day through 14:00 on another becomes
                ' 00:00:00 on the first day and 23:59:59 on the last, so both end days are fully
                ' included.
                varQueryObj.DateStart = New Date(varNadnevakSelected_START.Year, varNadnevakSelected_START.Month, varNadnevakSelected_START.Day, 0, 0, 0)
                varQueryObj.DateEnd = New Date(varNadnevakSelected_END.Year, varNadnevakSelected_END.Month, varNadnevakSelected_END.Day, 23, 59, 59)
                varQueryObj.Is_All = False

                varQueryObj.Dobavljac_ID = -1
                varQueryObj.Dobavljac_Name = ""
                varQueryObj.Broj = ""

                'POSEBAN WAIT
                Dim waitFrm As New frm_Pub_WAIT_BW_MAIN
                waitFrm.enum_IndexDBAction = Enum_DB_Wait.LISTA_PRIMKI
                waitFrm.ArgumentObj_1 = varQueryObj
                waitFrm.ShowDialog()
                'GET RESULT
                'ST 1; Check if database connection error is true
                If waitFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                    'Get result
                    Dim varLista_SkladDokument As cls_sklad_PRIMKA_MAIN_List = waitFrm.ResObj

                    Dim frm As New frm_Skladiste_PRIMKA_MAIN_List
                    frm.SetData(varLista_SkladDokument)
                    frm.ShowDialog()
                    ' Retry is the list form's signal for a new entry. The entry routine runs
                    ' after the list has closed, not inside it.
                    If frm.DialogResult = Windows.Forms.DialogResult.Retry Then mod_StartOpt_StartOption_SKLADISTE_PRIMKE_UPIS()

                ElseIf waitFrm.DialogResult = Windows.Forms.DialogResult.Abort Then

                    Dim varErr As New frm_Pub_MESSAGEBOX(waitFrm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    varErr.ShowDialog()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("23200006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A new goods receipt is prepared by the background wait form under UPIS_PRIMKE, with no
    ''' argument object. Its result is opened for editing in VIEW_EDIT mode with the exit message
    ''' for unposted changes. Abort shows the worker's error text.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_PRIMKE_UPIS()
        Try


            'Koristi se poseban wait
            Dim varWait As New frm_Pub_WAIT_BW_MAIN
            varWait.enum_IndexDBAction = Enum_DB_Wait.UPIS_PRIMKE
            varWait.ShowDialog()

            'GET RESULT
            'ST 1; Check if database connection error is true
            If varWait.DialogResult = Windows.Forms.DialogResult.OK Then

                'Get result
                Dim varSkladDokument As cls_sklad_PRIMKA_MAIN_Item = varWait.ResObj

                Dim frm As New frm_Skladiste_PRIMKA_MAIN_Item
                frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO

                frm.SetData(varSkladDokument)
                frm.ShowDialog()

            ElseIf varWait.DialogResult = Windows.Forms.DialogResult.Abort Then

                Dim varErr As New frm_Pub_MESSAGEBOX(varWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                varErr.ShowDialog()
                Exit Sub
            End If


        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("23200007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same whole-day widening as the receipt list. Here, though, the list is read with a direct
    ''' database call rather than through a wait form. Retry on the list opens a new issue-note
    ''' entry.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_IZDATNICE_LISTA()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            'count on slect day at least
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varNadnevakSelected_START As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varNadnevakSelected_END As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                'Query setup
                varNadnevakSelected_START = New Date(varNadnevakSelected_START.Year, varNadnevakSelected_START.Month, varNadnevakSelected_START.Day, 0, 0, 0)
                varNadnevakSelected_END = New Date(varNadnevakSelected_END.Year, varNadnevakSelected_END.Month, varNadnevakSelected_END.Day, 23, 59, 59)

                'Get list of data
                Dim varLista_SkladDokument As cls_sklad_IZDATNICA_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_IZDATNICA(varNadnevakSelected_START, varNadnevakSelected_END, False)

                Dim frm As New frm_Skladiste_IZDATNICA_List
                frm.SetData(varLista_SkladDokument)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.Retry Then mod_StartOpt_StartOption_SKLADISTE_IZDATNICE_UPIS()
            End If
        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("34550001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gets an initialised issue note from the database and opens it in VIEW_EDIT mode. A database
    ''' error is shown with the message extracted by mod_public_Get_DBase_ErrorMessage and then
    ''' logged.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_IZDATNICE_UPIS()
        Try
            Dim varSkladDokumentNew As cls_sklad_IZDATNICA_Item = var_DatabaseObject.DBase_Skladiste_Get_IZDATNICA_INIT()

            Dim frm As New frm_Skladiste_IZDATNICA_Item
            frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
            frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO

            frm.SetIzdatnica(varSkladDokumentNew)
            frm.ShowDialog()

        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("34550002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'OTPIS
    Public Sub mod_StartOpt_StartOption_SKLADISTE_OTPISI_LISTA()
        ' Write-off list: a whole-day period and a direct database call, with Retry opening a new
        ' write-off entry. The flow matches the issue-note list.
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()

            'count on slect day at least
            If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varNadnevakSelected_START As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim varNadnevakSelected_END As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                'Query setup
                varNadnevakSelected_START = New Date(varNadnevakSelected_START.Year, varNadnevakSelected_START.Month, varNadnevakSelected_START.Day, 0, 0, 0)
                varNadnevakSelected_END = New Date(varNadnevakSelected_END.Year, varNadnevakSelected_END.Month, varNadnevakSelected_END.Day, 23, 59, 59)

                'Get list of data
                Dim varLista_SkladDokument As cls_sklad_OTPIS_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_OTPISA(varNadnevakSelected_START, varNadnevakSelected_END, False)

                Dim frm As New frm_Skladiste_OTPIS_List
                frm.SetData(varLista_SkladDokument)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.Retry Then mod_StartOpt_StartOption_SKLADISTE_OTPISI_UPIS()
            End If
        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("34550003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a database-initialised write-off in VIEW_EDIT mode. The document is passed through
    ''' SetOtpis rather than SetData.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_OTPISI_UPIS()
        Try
            Dim varSkladDokumentNew As cls_sklad_OTPIS_Item = var_DatabaseObject.DBase_Skladiste_Get_OTPIS_INIT()

            Dim frm As New frm_Skladiste_OTPIS_Item
            frm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
            frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO

            frm.SetOtpis(varSkladDokumentNew)
            frm.ShowDialog()

        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("34550004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'INVENTURA
    Public Sub mod_StartOpt_StartOption_SKLADISTE_INVENTURE_LISTA()
        ' Inventory counts are listed without asking for a period, because the database call takes
        ' no range.
        Try
            Dim varLista_SkladDokument As cls_sklad_INVENTURA_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_INVENTURA()

            Dim frm As New frm_Skladiste_INVENTURA_List

            frm.SetData(varLista_SkladDokument)
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.Retry Then mod_StartOpt_StartOption_SKLADISTE_INVENTURE_UPIS()
        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("34550005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other new stock documents, the inventory form is opened in VIEW_NEW mode.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_INVENTURE_UPIS()
        Try
            Dim varSkladDokumentNew As cls_sklad_INVENTURA_Item = var_DatabaseObject.DBase_Skladiste_Get_INVENTURA_INIT()

            Dim frm As New frm_Skladiste_INVENTURA_Item
            frm.enum_FormMode = Enum_DialogMode.VIEW_NEW
            frm.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO

            frm.SetData(varSkladDokumentNew)
            frm.ShowDialog()

        Catch ex As Exception
            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("34550006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks whether stock covers the receipt's items. A receipt with no item rows is rejected
    ''' with a message before any database work. The items table is passed as a Copy, so the
    ''' background worker reads its own table with the same rows and changes there do not touch the
    ''' receipt. OK shows the availability report in INFO_ONLY mode; Abort shows the worker's error
    ''' text.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_SKLADISTE_DOSTUPNOST_SIROVINA_ZA_RACUN(ByVal inRacunArchive As cls_main_RACUN)
        Try
            'Broj stavki mora biti barem 1

            If inRacunArchive.StavkeRacunaDTable.Rows.Count = 0 Then
                Dim frmErr As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_NoArticles, Enum_MessageBox.MSG_ERROR)
                frmErr.ShowDialog()
                ' This message form is disposed explicitly, unlike most dialogs in this module.
                frmErr.Dispose()
                Exit Sub
            End If


            Dim varObjectTOUSE_StavkeRacunaDtable As DataTable = inRacunArchive.StavkeRacunaDTable.Copy

            Dim varWaitDbase_BW_MAIN As New frm_Pub_WAIT_BW_MAIN
            varWaitDbase_BW_MAIN.enum_IndexDBAction = Enum_DB_Wait.PROVJERA_DOSTUPNOSTI_SIROVINA
            varWaitDbase_BW_MAIN.ArgumentObj_1 = varObjectTOUSE_StavkeRacunaDtable
            varWaitDbase_BW_MAIN.ShowDialog()

            If varWaitDbase_BW_MAIN.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim varDostupnost_INFO As cls_sklad_REPORT_Dostupnost_Info = varWaitDbase_BW_MAIN.ResObj
                Dim varDostupnost_INFO_FRM As New frm_Skladiste_Report_DOSTUPNOST_INFO(Enum_ProvjeraDostupnostiSkladista.INFO_ONLY)
                varDostupnost_INFO_FRM.SetData(varDostupnost_INFO)
                varDostupnost_INFO_FRM.ShowDialog()

            ElseIf varWaitDbase_BW_MAIN.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim varErrFRM As New frm_Pub_MESSAGEBOX(varWaitDbase_BW_MAIN.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                varErrFRM.ShowDialog()
            End If


        Catch ex As Exception
            ' Unlike the stock routines above, this catch shows the raw ex.Message rather than the
            ' text extracted by mod_public_Get_DBase_ErrorMessage.
            Dim newtempMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            newtempMsg.ShowDialog()
            mod_log_ErrorFileWrite("23200008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'IZVJEŠTAJI
    Public Function mod_StartOpt_StartOption_IZVJESTAJI_IZBORNIK(ByVal In_KonobarObj As cls_osn_KONOBAR_Item) As Boolean
        ' Shows the reports menu and runs the chosen report for the given waiter. The returned
        ' flag is True only after one of the two daily financial reports, and only when
        ' varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN is on. Every other choice, a cancellation or a
        ' disabled setting returns False. There is no Try here, so an exception thrown outside the
        ' called routines reaches the caller.
        Dim varPozicijaKonobsrkogLogin As Boolean = False

        Dim frmIzvjestaji As New frm_Konobar_OPCIJE_IZVJESTAJI()
        frmIzvjestaji.ShowDialog()

        If frmIzvjestaji.DialogResult = Windows.Forms.DialogResult.OK Then
            'In case of canceling, exit procedure
            Select Case frmIzvjestaji.Sel_Btn_Name

                Case "btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR"
                    mod_StartOpt_StartOption_IZVJESTAJI_FINANCIJSKO_DNEVNO_KONOBAR(In_KonobarObj.ID, In_KonobarObj.Naziv)
                    If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN = True Then
                        varPozicijaKonobsrkogLogin = True
                    End If

                Case "btn_Option_DNEVNI_FIN_IZVJESTAJ"
                    mod_StartOpt_StartOption_IZVJESTAJI_FINANCIJSKO_DNEVNO()
                    If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN = True Then
                        varPozicijaKonobsrkogLogin = True
                    End If


                Case "btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE"
                    mod_StartOpt_StartOption_IZVJESTAJI_NAPOJNICE_DNEVNO()

                Case "btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR"
                    mod_StartOpt_StartOption_IZVJESTAJI_NAPOJNICE_DNEVNO_KONOBAR(In_KonobarObj.ID, In_KonobarObj.Naziv)

                Case "btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE"
                    mod_StartOpt_StartOption_IZVJESTAJI_PROMET_NAPOJNICE_DNEVNO()

                Case "btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR"
                    mod_StartOpt_StartOption_IZVJESTAJI_PROMET_NAPOJNICE_DNEVNO_KONOBAR(In_KonobarObj.ID, In_KonobarObj.Naziv)

                Case "btn_Option_KNJIGA_DNEVNIH_PROMETA"
                    mod_StartOpt_StartOption_IZVJESTAJI_DNEVNI_PROMET_PO_DANIMA()

                Case "btn_Option_DNEVNA_PRODAJA_ARTIKALA"
                    mod_StartOpt_StartOption_IZVJESTAJI_DNEVNA_PRODAJA_ARTIKALA()

                Case "btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR"
                    mod_StartOpt_StartOption_IZVJESTAJI_DNEVNA_PRODAJA_ARTIKALA_KONOBAR(In_KonobarObj.ID, In_KonobarObj.Naziv)

                Case "btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR"
                    ' The order reports receive Now, so they cover the calendar day of the clock,
                    ' not the working date that the financial reports use.
                    mod_StartOpt_StartOption_IZVJESTAJI_DNEVNI_NARUDZBE_KONOBAR(In_KonobarObj.ID, In_KonobarObj.Naziv, Now)

                Case "btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE"
                    mod_StartOpt_StartOption_IZVJESTAJI_DNEVNI_NARUDZBE(In_KonobarObj.ID, In_KonobarObj.Naziv, Now)
            End Select
        End If

        Return varPozicijaKonobsrkogLogin
    End Function
    ''' <summary>
    ''' Gated by the daily-turnover-per-waiter setting. The report date comes from
    ''' mod_public_Get_NadnevakRada_From_DateTime(Now), and DateTime.MinValue is passed as the
    ''' second date. The activity record with the total is written before the form is created, so it
    ''' is logged even if showing the form fails.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_FINANCIJSKO_DNEVNO_KONOBAR(ByVal in_Konobar_ID As Int32, ByVal in_Konobar_Name As String)
        Try

            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_KONOBARA = True Then

                'Query objekt
                'STAvljeno da je nadnevak zaštita od curenja promjena dana, da se prikazuje ove stvari
                Dim varQuery_FIN_IZVJ_NADNEVAK As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)

                'Izvlačenje najnovijeg financijskog izvještaja
                Dim var_IzvjestajObj As cls_izvj_Fin_KONOBAR_PROMET
                var_IzvjestajObj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_BY_KONOBAR_ID(varQuery_FIN_IZVJ_NADNEVAK, System.DateTime.MinValue, _
                                                                                                                 in_Konobar_ID, in_Konobar_Name)

                ' The total is formatted with ####,##0.00 using the current culture's separators.
                ' For example, 1234.5 becomes 1,234.50 under an English culture, and 0 becomes
                ' 0.00.
                mod_LOG_POVIJEST_AKTIVNOSTI.mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_PREGLED_PROMETA, _
                                                                         "Pregled dnevnog prometa konobara", "Promet: " & _
                                                                         var_IzvjestajObj.tot_TOTAL.ToString("####,##0.00"))

                Dim frm As New frm_Konobar_IZVJ_FINANC_KONOBAR
                frm.SetData(var_IzvjestajObj)
                frm.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If
        Catch ex As Exception

            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("23200010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After the permission check, the user picks between two rows built in a local table: ID 0 for
    ''' the per-payment-type report and ID 1 for the per-waiter report. Both branches use the
    ''' working date as start and end with DNEVNO. Each logs an activity with its total and then
    ''' shows the matching form.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_FINANCIJSKO_DNEVNO()
        Try
            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_UKUPNO = True Then

                '================================================================================================
                'KONOBAR 1. Ukupno, 2. Konobari
                '================================================================================================

                'Choose between 1. Ukupno 2. Per Konobarima
                Dim var_SelectedVal As Int32
                Dim var_SelectedText As String

                Dim varTableLISTA As New DataTable
                varTableLISTA.Columns.Add("ID", System.Type.GetType("System.Int32"))
                varTableLISTA.Columns.Add("Name", System.Type.GetType("System.String"))


                ' IDs 0 and 1 are the values the branch below tests; the text beside them is only
                ' for display.
                varTableLISTA.Rows.Add(0, str_UC_Konobar_FinIzvj_PO_PLACANJIMA)
                varTableLISTA.Rows.Add(1, str_UC_Konobar_FinIzvj_PO_KONOBARIMA_PLACANJIMA)

                Dim newFrm As New frm_Pub_LIST_SELECT_SMALL
                newFrm.enum_CurFormSelectListSmall = Enum_SelectListSmall.KONOBAR_FIN_IZVJ_OPCIJE
                newFrm.SetData(varTableLISTA)
                newFrm.ShowDialog()

                If newFrm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The ID cell is read as text and converted to Int32 under Option Strict Off.
                    ' 0 picks the payment-type branch, and any other value picks the per-waiter
                    ' branch.
                    var_SelectedVal = mod_convert_data_DB_To_APP_Get_TEXT(newFrm.sel_SortByRow.Cells("ID").Value)
                    var_SelectedText = mod_convert_data_DB_To_APP_Get_TEXT(newFrm.sel_SortByRow.Cells("Name").Value)
                    'Query objekt
                    'STAvljeno da je nadnevak zaštita od curenja promjena dana, da se prikazuju ove stvari
                    Dim varQuery_FIN_IZVJ_NADNEVAK As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)


                    If var_SelectedVal = 0 Then

                        Dim var_IzvjestajObj As cls_izvj_Fin_VRSTE_PLACANJA

                        var_IzvjestajObj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(varQuery_FIN_IZVJ_NADNEVAK, varQuery_FIN_IZVJ_NADNEVAK, _
                                                                                                            "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)
                        mod_LOG_POVIJEST_AKTIVNOSTI.mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_PREGLED_PROMETA, _
                                                                             "Pregled ukupnog dnevnog prometa", "Promet: " & var_IzvjestajObj.tot_TOTAL.ToString("####,##0.00"))

                        Dim frm As New frm_Izvj_Fin_DETALJNO
                        frm.SetData_FINANC_PO_VRSTAMA_PLACANJA(var_IzvjestajObj)
                        frm.ShowDialog()

                    Else

                        Dim var_IzvjestajObj As cls_izvj_Fin_KONOBARI_PLACANJA
                        ' The per-waiter form also gets the per-payment-type report, so this
                        ' branch makes two database calls for the same day. The logged total comes
                        ' from the per-waiter report.
                        var_IzvjestajObj = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(varQuery_FIN_IZVJ_NADNEVAK, varQuery_FIN_IZVJ_NADNEVAK, _
                                                                                                                    "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)

                        'DODAT IZVJ za konobarske pozicije
                        Dim var_IzvjestajObj_Vrste_placanja As cls_izvj_Fin_VRSTE_PLACANJA
                        var_IzvjestajObj_Vrste_placanja = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(varQuery_FIN_IZVJ_NADNEVAK, varQuery_FIN_IZVJ_NADNEVAK, _
                                                                                                            "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)
                        mod_LOG_POVIJEST_AKTIVNOSTI.mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.KONOBAR_PREGLED_PROMETA, _
                                                                             "Pregled ukupnog dnevnog prometa", "Promet: " & var_IzvjestajObj.tot_TOTAL.ToString("####,##0.00"))
                        Dim frm As New frm_Izvj_Fin_KONOBARI_PLACANJA
                        frm.SetData(var_IzvjestajObj, var_IzvjestajObj_Vrste_placanja)
                        frm.ShowDialog()

                    End If
                End If
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If
        Catch ex As Exception

            Dim varErr As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim msgBoxErr As New frm_Pub_MESSAGEBOX(varErr, Enum_MessageBox.MSG_ERROR)
            msgBoxErr.ShowDialog()
            mod_log_ErrorFileWrite("23200011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Needs the daily-turnover-by-days setting. The chosen period runs from midnight of the start
    ''' day to 23:59:59 of the end day and is passed to a progress wait form bound to
    ''' var_DatabaseObject. Success is judged by Var_ErrorDescription holding no text, not by the
    ''' dialog result, and any error text is shown in a message box. Other exceptions are only
    ''' logged, with no message to the user.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_DNEVNI_PROMET_PO_DANIMA()
        Try
            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_PO_DANIMA = True Then

                memFrm_Izvj_SelectPeriod.ShowDialog()

                'count on slect day at least
                If memFrm_Izvj_SelectPeriod.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varNadnevakSelected_START As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                    Dim varNadnevakSelected_END As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                    Dim varQueryObject As New cls_izvj_List_DNEVNI_PROMETI_Osnovno
                    varQueryObject.Selected_Day_Start = New Date(varNadnevakSelected_START.Year, varNadnevakSelected_START.Month, varNadnevakSelected_START.Day)
                    varQueryObject.Selected_Day_End = New Date(varNadnevakSelected_END.Year, varNadnevakSelected_END.Month, varNadnevakSelected_END.Day, 23, 59, 59)

                    'Izvlačenje najnovijeg financijskog izvještaja

                    Dim varWaitForm As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA, var_DatabaseObject, str_UC_Admin_WaitMsg_KNJIGA_DNEVNIH_PROMETA)
                    varWaitForm.ArgumentObj_1 = varQueryObject
                    varWaitForm.ShowDialog()

                    If varWaitForm.Var_ErrorDescription = "" Then

                        Dim var_IzvjestajObj As cls_izvj_List_DNEVNI_PROMETI_Osnovno = varWaitForm.ResObj

                        Dim frm As New frm_Izvj_List_DNEVNI_PROMETI_Osnovno
                        frm.SetData(var_IzvjestajObj)
                        frm.ShowDialog()

                    Else

                        Dim varErrorMess As New frm_Pub_MESSAGEBOX(varWaitForm.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        varErrorMess.ShowDialog()
                    End If


                End If


            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The working date computed from today is replaced by the selected day whenever the day form
    ''' returns OK, and is not used otherwise. The selected day's time is dropped before the query,
    ''' which uses DNEVNO with Date.MinValue as the second date.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_DNEVNA_PRODAJA_ARTIKALA()
        Try
            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA = True Then

                Dim varNadnevakRada As Date
                varNadnevakRada = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(New Date(Now.Year, Now.Month, Now.Day))


                memFrm_Izvj_SelectDay.ShowDialog()
                If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim varSelctdDate As Date = memFrm_Izvj_SelectDay.var_SelectedDay
                    varNadnevakRada = New Date(varSelctdDate.Year, varSelctdDate.Month, varSelctdDate.Day)

                    Dim var_IzvjestajObj As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno
                    var_IzvjestajObj = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(varNadnevakRada, Date.MinValue, Enum_Period_Type.DNEVNO)


                    Dim frm As New frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
                    frm.SetData(var_IzvjestajObj)
                    frm.ShowDialog()

                End If

            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Per-waiter article sales. The selected day, period type, waiter id and name go into a
    ''' cls_izvj_Mat_POSEBNO query object. The database returns a filled object of the same type,
    ''' which the special list form displays.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_DNEVNA_PRODAJA_ARTIKALA_KONOBAR(ByVal in_Konobar_ID As Int32, ByVal in_Konobar_Name As String)
        Try
            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA = True Then

                Dim varNadnevakRada As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(New Date(Now.Year, Now.Month, Now.Day))

                memFrm_Izvj_SelectDay.ShowDialog()

                'count on slect day at least
                If memFrm_Izvj_SelectDay.DialogResult = Windows.Forms.DialogResult.OK Then


                    Dim varSelctdDate As Date = memFrm_Izvj_SelectDay.var_SelectedDay
                    varNadnevakRada = New Date(varSelctdDate.Year, varSelctdDate.Month, varSelctdDate.Day)

                    'Query object
                    Dim varQueryObj As New cls_izvj_Mat_POSEBNO
                    varQueryObj.enum_PeriodType = Enum_Period_Type.DNEVNO
                    varQueryObj.Selected_Day = varNadnevakRada
                    varQueryObj.Konobar_ID = in_Konobar_ID
                    varQueryObj.Konobar_Name = in_Konobar_Name

                    'GET RESULT
                    Dim varReportObj_POSEBNO As cls_izvj_Mat_POSEBNO
                    varReportObj_POSEBNO = var_DatabaseObject.DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(varQueryObj)


                    Dim frm As New frm_Izvj_Mat_PRODANI_ARTIKLI_Special_List
                    frm.SetData(varReportObj_POSEBNO)
                    frm.ShowDialog()
                End If
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("23202313" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Orders of one waiter for the calendar day of in_Nadnevak, from 00:00:00 to 23:59:59. The
    ''' report's date, waiter id and name are copied from the query object held by the returned
    ''' list, not from the local query, and its total comes from the list's Total. For example, a
    ''' call at 14:20 yields a report date at midnight of that day.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_DNEVNI_NARUDZBE_KONOBAR(ByVal in_Konobar_ID As Int32, ByVal in_Konobar_Name As String, ByVal in_Nadnevak As DateTime)
        'GET ROW

        Try
            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA = True Then

                Dim varListaQuery As New cls_man_NARUDZBA_List_Query
                varListaQuery.var_UseTime_Start = New Date(in_Nadnevak.Year, in_Nadnevak.Month, in_Nadnevak.Day, 0, 0, 0)
                varListaQuery.var_UseTime_End = New Date(in_Nadnevak.Year, in_Nadnevak.Month, in_Nadnevak.Day, 23, 59, 59)

                varListaQuery.var_UseKonobar_ID = in_Konobar_ID
                varListaQuery.var_UseKonobar_Name = in_Konobar_Name

                'Get list of data
                Dim varLista_Narudzbe As cls_man_NARUDZBA_List = var_DatabaseObject.DBase_Management_Get_NARUDZBE_ZAGLAVLJE(varListaQuery)

                '============================================================================================
                'GET IZVJ NARUDZBE KONOBAR
                '============================================================================================
                Dim varIzvjObject_IZVJ_NARUDZBE_KONOBAR As New cls_izvj_Kon_NARUDZBE_KONOBAR
                varIzvjObject_IZVJ_NARUDZBE_KONOBAR.var_NADNEVAK = varLista_Narudzbe.QueryObj.var_UseTime_Start
                varIzvjObject_IZVJ_NARUDZBE_KONOBAR.var_KONOBAR_ID = varLista_Narudzbe.QueryObj.var_UseKonobar_ID
                varIzvjObject_IZVJ_NARUDZBE_KONOBAR.var_KONOBAR_NAME = varLista_Narudzbe.QueryObj.var_UseKonobar_Name
                varIzvjObject_IZVJ_NARUDZBE_KONOBAR.var_UKUPNO = varLista_Narudzbe.Total

                'SHOW FORM
                Dim frmIzvjNapojnice As New frm_Konobar_IZVJ_NARUDZBE_KONOBAR
                frmIzvjNapojnice.SetData(varIzvjObject_IZVJ_NARUDZBE_KONOBAR)
                frmIzvjNapojnice.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("23202313" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the per-waiter order report, except that the query sets only the time range, so no
    ''' waiter filter is applied.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_DNEVNI_NARUDZBE(ByVal in_Konobar_ID As Int32, ByVal in_Konobar_Name As String, ByVal in_Nadnevak As DateTime)

        'GET ROW
        Try
            'Check permissions first
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE = True Then

                Dim varListaQuery As New cls_man_NARUDZBA_List_Query
                varListaQuery.var_UseTime_Start = New Date(in_Nadnevak.Year, in_Nadnevak.Month, in_Nadnevak.Day, 0, 0, 0)
                varListaQuery.var_UseTime_End = New Date(in_Nadnevak.Year, in_Nadnevak.Month, in_Nadnevak.Day, 23, 59, 59)

                'Get list of data
                Dim varLista_Narudzbe As cls_man_NARUDZBA_List = var_DatabaseObject.DBase_Management_Get_NARUDZBE_ZAGLAVLJE(varListaQuery)

                '============================================================================================
                'GET IZVJ NARUDZBE
                '============================================================================================
                Dim varIzvjObject_IZVJ_NARUDZBE As New cls_izvj_Kon_NARUDZBE
                varIzvjObject_IZVJ_NARUDZBE.var_NADNEVAK = varLista_Narudzbe.QueryObj.var_UseTime_Start
                varIzvjObject_IZVJ_NARUDZBE.var_UKUPNO = varLista_Narudzbe.Total

                'SHOW FORM
                Dim frmIzvjNapojnice As New frm_Konobar_IZVJ_NARUDZBE
                frmIzvjNapojnice.SetData(varIzvjObject_IZVJ_NARUDZBE)
                frmIzvjNapojnice.ShowDialog()

            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("23202313" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Daily tips for the working date, which is passed as both start and end with DNEVNO.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_NAPOJNICE_DNEVNO()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE = True Then

                '============================================================================================
                'GET IZVJ NAPOJNICE
                '============================================================================================
                Dim varReportObject As cls_izvj_Fin_NAPOJNICE
                Dim varCurrDay As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)
                varReportObject = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(varCurrDay, varCurrDay, Enum_Period_Type.DNEVNO)

                Dim frmIzvjNapojnice As New frm_Izvj_Fin_NAPOJNICE
                frmIzvjNapojnice.SetData(varReportObject)
                frmIzvjNapojnice.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("23200101" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the whole day's tips report and then extracts the given waiter's part with
    ''' Get_NAPOJNICE_By_Konobar_ID. The database query is therefore the same as for the all-waiter
    ''' report.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_NAPOJNICE_DNEVNO_KONOBAR(ByVal in_konobar_ID As Int32, ByVal in_konobar_Name As String)
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA = True Then

                '============================================================================================
                'GET IZVJ NAPOJNICE
                '============================================================================================
                Dim varReportObject As cls_izvj_Fin_NAPOJNICE
                Dim varCurrDay As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)
                varReportObject = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(varCurrDay, varCurrDay, Enum_Period_Type.DNEVNO)

                Dim varNapojnice_Konobar As cls_izvj_Fin_KONOBAR_NAPOJNICE = varReportObject.Get_NAPOJNICE_By_Konobar_ID(in_konobar_ID, in_konobar_Name)

                Dim frmIzvjNapojniceKONOBAR As New frm_Izvj_Fin_NAPOJNICE_Konobar
                frmIzvjNapojniceKONOBAR.SetData(varNapojnice_Konobar)
                frmIzvjNapojniceKONOBAR.ShowDialog()

            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200102" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Combines three reports for the working date: turnover per waiter and payment type, turnover
    ''' per payment type, and tips. SetData_ALL hands the three reports over, and the three FILL
    ''' steps then build the combined data the form shows.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_PROMET_NAPOJNICE_DNEVNO()
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE = True Then

                Dim varCurrDay As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)
                Dim varKON_PLACANJA As cls_izvj_Fin_KONOBARI_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(varCurrDay, varCurrDay, _
                                                                                                                    "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)

                Dim varVRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(varCurrDay, varCurrDay, _
                                                                                                            "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)
                'Treba datum
                Dim varNapojnice As cls_izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(varCurrDay, varCurrDay, Enum_Period_Type.DNEVNO)
                Dim varIzvjestaj_PROMET_I_NAPOJNICE As New cls_izvj_Fin_PROMET_I_NAPOJNICE
                varIzvjestaj_PROMET_I_NAPOJNICE.SetData_ALL(varKON_PLACANJA, varVRSTE_PLACANJA, varNapojnice)

                varIzvjestaj_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_MAIN()
                varIzvjestaj_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()
                varIzvjestaj_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()

                Dim frmIzvjNapojnice As New frm_Izvj_Fin_PROMET_I_NAPOJNICE
                frmIzvjNapojnice.SetData(varIzvjestaj_PROMET_I_NAPOJNICE)
                frmIzvjNapojnice.ShowDialog()

            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200103" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same combined report as the all-waiter version, then takes the given waiter's
    ''' part with Get_Promet_Napojnice_By_Konobar_ID. All three reports are read in full for the day
    ''' before that filtering.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_IZVJESTAJI_PROMET_NAPOJNICE_DNEVNO_KONOBAR(ByVal in_konobar_ID As Int32, ByVal in_konobar_Name As String)
        Try
            If varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA = True Then

                Dim varCurrDay As Date = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)
                Dim varKON_PLACANJA As cls_izvj_Fin_KONOBARI_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(varCurrDay, varCurrDay, _
                                                                                                                    "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)

                Dim varVRSTE_PLACANJA As cls_izvj_Fin_VRSTE_PLACANJA = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(varCurrDay, varCurrDay, _
                                                                                                            "", Date.MinValue, Date.MinValue, Enum_Period_Type.DNEVNO)
                'Treba datum
                Dim varNapojnice As cls_izvj_Fin_NAPOJNICE = var_DatabaseObject.DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(varCurrDay, varCurrDay, Enum_Period_Type.DNEVNO)
                Dim varIzvjestaj_PROMET_I_NAPOJNICE As New cls_izvj_Fin_PROMET_I_NAPOJNICE
                varIzvjestaj_PROMET_I_NAPOJNICE.SetData_ALL(varKON_PLACANJA, varVRSTE_PLACANJA, varNapojnice)

                varIzvjestaj_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_MAIN()
                varIzvjestaj_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DSet()
                varIzvjestaj_PROMET_I_NAPOJNICE.FILL_Promet_I_Napojnice_KONOBARI_PLACANJA_DTable_FULL()

                Dim var_IzvjestajPromet_I_Napojnice As cls_izvj_Fin_KONOBAR_PROMET_I_NAPOJNICE = _
                    varIzvjestaj_PROMET_I_NAPOJNICE.Get_Promet_Napojnice_By_Konobar_ID(in_konobar_ID, in_konobar_Name)

                Dim frmIzvjNapojnice As New frm_Izvj_Fin_PROMET_I_NAPOJNICE_Konobar
                frmIzvjNapojnice.SetData(var_IzvjestajPromet_I_Napojnice)
                frmIzvjNapojnice.ShowDialog()

            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
                Exit Sub
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200104" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'OSTALO
    Public Sub mod_StartOpt_StartOption_TVRTKE(ByVal in_KonobarSettings As cls_settings_konobar)
        ' Company list, shown only when the TVRKTE option flag is on. The list query receives -1,
        ' the same argument the people list passes.
        Try
            'SETTINGS
            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_TVRKTE = True Then
                Dim osn_Tvrtka_list As cls_osn_TVRTKA_List = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
                Dim frm As New frm_Osnovno_TVRTKE_List
                frm.SetData(osn_Tvrtka_list)
                frm.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' People are read with DBase_Get_NARUCITELJI_LISTA(-1) and shown in the orderer list form,
    ''' under the OSOBE option flag.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_OSOBE(ByVal in_KonobarSettings As cls_settings_konobar)
        Try
            'SETTINGS
            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_OSOBE = True Then
                Dim osn_person_list As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
                Dim frm As New frm_Osnovno_NARUCITELJI_List
                frm.SetData(osn_person_list)
                frm.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("23200015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads active articles fresh from the database, without the code-range filter applied at
    ''' init. It presets sort and filter index 1 with the active-filter description, so the list
    ''' form's filter state matches the query it was built from.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_ARTIKLI(ByVal in_KonobarSettings As cls_settings_konobar)
        Try
            'SETTINGS

            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_ARTIKLI = True Then
                Dim varListaQuery As New cls_osn_ARTIKAL_List
                varListaQuery.Query_IS_ACTIVE = 1
                Dim varArtikliList As cls_osn_ARTIKAL_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(varListaQuery)

                'Get result
                Dim frm As New frm_Osnovno_ARTIKLI_List
                varArtikliList.SortBy_Index = 1
                varArtikliList.Filter_Main_Index = 1
                varArtikliList.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_AKTIVNI

                frm.SetData(varArtikliList)
                frm.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lists daily deposits when the option is enabled; the database call takes no range.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_LISTA_POLOGA(ByVal in_KonobarSettings As cls_settings_konobar)
        Try

            If in_KonobarSettings.var_CONFIG_Konobar_OPTION_DNEVNI_POLOG = True Then
                'Get list of data
                Dim varListaDnevniPolog As cls_ser_DNEVNI_POLOG_List = var_DatabaseObject.DBase_Management_Get_DNEVNI_POLOG_LIST()

                'Get result
                Dim frm As New frm_Service_Info_DNEVNI_POLOG_List
                frm.SetData(varListaDnevniPolog)
                frm.ShowDialog()
            Else
                Dim PopisRadniNaloga_ERROR As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena, Enum_MessageBox.MSG_ERROR)
                PopisRadniNaloga_ERROR.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for the receipt amount on the numeric keyboard, starting from -1.0. A result equal to
    ''' var_Enum_KEYBOARD_NR_CANCELED means the input was cancelled, and nothing else happens. Any
    ''' other value goes to the change form.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE()
        Try
            'GET INPUT
            Dim varOstatak As Double = mod_Input_INSERT_DOUBLE(-1.0, frm_keyboard_Msg_UNOS_VRIJEDNOSTI_RACUNA_ZA_OSTATAK, False)
            'Ako je otkazano - izlaz
            If varOstatak = var_Enum_KEYBOARD_NR_CANCELED Then
                Exit Sub
                'Proceed to change object
            Else : mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE_WITH_VALUE(varOstatak)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("23200018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the change form for a given amount. It can be called directly when the amount is
    ''' already known, skipping the keyboard input.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_OSTATAK_ZA_VRACANJE_WITH_VALUE(ByVal in_value As Double)
        Try

            Dim OstatakFrm As New frm_Konobar_OSTATAK
            OstatakFrm.SetData(in_value)
            OstatakFrm.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("23200017" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Lists receipts with tips for the working date, from 00:00:00 to 23:59:59. When the tips
    ''' history setting is KONOBAR, only the given waiter's receipts are requested. Any other
    ''' setting passes -1 and an empty name to get all waiters. No permission flag is checked before
    ''' the list is shown.
    ''' </summary>
    Public Sub mod_StartOpt_StartOption_NAPOJNICE(ByVal in_KonobarObj As cls_osn_KONOBAR_Item)
        'GET ROW
        Try
            Dim varNadnevakRada As Date

            varNadnevakRada = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)
            Dim varList_Napojnice As cls_preg_Racuni_NAPOJNICE_List = Nothing
            Dim var_NadnevakRada_START As New Date(varNadnevakRada.Year, varNadnevakRada.Month, varNadnevakRada.Day, 0, 0, 0)
            Dim var_NadnevakRada_END As New Date(varNadnevakRada.Year, varNadnevakRada.Month, varNadnevakRada.Day, 23, 59, 59)


            If varConfig_RAD_NAPOJNICE.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO = Enum_Konobar_Napojnice_History_Mode.KONOBAR Then
                varList_Napojnice = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NAPOJNICE(var_NadnevakRada_START, _
                                                                                                     var_NadnevakRada_END, _
                                                                                                     in_KonobarObj.ID, _
                                                                                                     in_KonobarObj.Naziv)
            Else
                varList_Napojnice = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NAPOJNICE(var_NadnevakRada_START, _
                                                                                                     var_NadnevakRada_END, _
                                                                                                     -1, _
                                                                                                     "")
            End If


            Dim frm As New frm_Konobar_NAPOJNICA_LISTA_RACUNI()
            frm.SetData(varList_Napojnice)
            frm.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("23262218" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
