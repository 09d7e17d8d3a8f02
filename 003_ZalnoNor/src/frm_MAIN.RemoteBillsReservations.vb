Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports LorviLor
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows.Render
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.VisualBasic.CompilerServices
Imports Newtonsoft.Json

Partial Public Class frm_MAIN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles remote requests from handheld devices that list today's bills, return a bill's print
    ''' layout, and create, change, cancel or show table reservations. Each function answers with a
    ''' single string: either a status code such as "SENT_OK", "WEITER_ERR" or
    ''' "ERR_SERVICE_REJECTED", or a payload whose records are split by "#" and "=" and whose fields
    ''' are split by ";". Every function first puts a blink message on the main form through
    ''' RemoteOrder_START_BLINK and then does its checks. Any exception is caught and turned into
    ''' "SERVER_ERR", so a caller never sees a thrown error. The waiter is looked up from the
    ''' numeric password code.
    ''' </summary>
    Function RemoteOrder_StartOption_LISTA_RACUNI_LISTA(ByVal in_AndroidSerial As String, ByVal kon_pswd As Integer) As String
        Try
            ' The waiter row is fetched before any check so that its name can go into the blink
            ' text, even when the request is later rejected.
            Dim rowKon As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim str_konobar_name As String
            If rowKon IsNot Nothing Then
                str_konobar_name = mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name"))
            Else
                ' An unknown password code still produces a blink message, with "?" in place of
                ' the waiter name. The request itself is refused further down.
                str_konobar_name = "?"
            End If

            Dim blink_text As String = str_frmser_BLINK_ListaRacuna & " " & str_UC_Konobar_LblStat_KONOBAR & " " & str_konobar_name
            RemoteOrder_START_BLINK(blink_text)

            ' Permission values: 1 limits the list to the waiter's own bills, 2 shows all bills,
            ' and anything else, including 0, is rejected.
            Dim dozvola As Integer = varConfig_BLUEPOS_SERVER_USERS.Dozvola_LISTA_RACUNI(in_AndroidSerial)
            If Not (dozvola = 1 OrElse dozvola = 2) Then
                Return "ERR_SERVICE_REJECTED"
            End If

            ' The working day is worked out from the current time, so the list covers only the
            ' bills of that one day.
            Dim Nadnevak As Date = mod_public_Get_NadnevakRada_From_DateTime(Now)

            ' bAddSeparator turns true after the first bill that passes the filter. It decides
            ' whether the next record is introduced with "#" or "=". bLimited is declared but
            ' never read.
            Dim bAddSeparator = False
            Dim bLimited = False

            ' The waiter check comes after the permission check, so a device without rights gets
            ' ERR_SERVICE_REJECTED even when the password code is unknown.
            If rowKon Is Nothing Then
                Return "WEITER_ERR"
            End If

            Dim iKon_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(mod_convert_data_DB_To_APP_Get_INTEGER(rowKon("kn_id_pk")))
            Dim stKon_ime_kon As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name")))
            Dim stKon_status_kon As String = mod_convert_data_DB_To_APP_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_status")))

            Dim objBILL As cls_preg_Racuni_DNEVNA_List = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DNEVNO(Nadnevak)
            ' Sorting by rz_vrijeme keeps the records in the reply in the order the bills were
            ' issued.
            objBILL.ListaRacuna_DView.Sort = "rz_vrijeme"

            ' The reply always starts with BILL_LIST. If no bill passes the filter, the reply is
            ' exactly "BILL_LIST", with no "#".
            Dim strBill As String = "BILL_LIST"

            'rz_id_pk, rz_broj_full, rz_iznos

            For ii = 0 To objBILL.ListaRacuna_DView.Count - 1
                Dim iBill_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(objBILL.ListaRacuna_DView(ii)("rz_id_pk"))
                Dim strBill_number As String = mod_convert_data_DB_To_APP_Get_TEXT(objBILL.ListaRacuna_DView(ii)("rz_broj_full"))
                Dim dblBill_value As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(objBILL.ListaRacuna_DView(ii)("rz_iznos"))
                Dim drdeBilL_vrijeme As Date = mod_convert_data_DB_To_APP_Get_DATE(objBILL.ListaRacuna_DView(ii)("rz_vrijeme"))
                Dim strBILL_konobar_name As String = mod_convert_data_DB_To_APP_Get_TEXT(objBILL.ListaRacuna_DView(ii)("kn_name"))
                Dim iBill_konobar_id As Integer = mod_convert_data_DB_To_APP_Get_TEXT(objBILL.ListaRacuna_DView(ii)("rz_konobar_id_fk"))
                Dim bProbij As Boolean

                ' Example: with permission 1 and waiter ID 7, only rows whose rz_konobar_id_fk is
                ' 7 are sent. With permission 2, every row is sent.
                If dozvola = 1 Then
                    If (iKon_ID = iBill_konobar_id) Then
                        bProbij = True
                    Else
                        bProbij = False
                    End If
                Else
                    bProbij = True
                End If

                If bProbij = True Then

                    ' The first accepted bill is introduced with "#" and each later one with "=".
                    ' Two bills with IDs 12 and 15 give "BILL_LIST#12;...=15;...".
                    If Not bAddSeparator Then

                        'rz#id;broj;vrijeme=id;broj;... 

                        strBill = strBill & "#"
                        strBill = strBill & iBill_ID & ";"
                        strBill = strBill & strBill_number & ";"
                        ' Each record has five fields: ID, full bill number, time as dd.MM.yyyy
                        ' HH:mm, waiter name and amount. The name goes through the Croatian letter
                        ' conversion before it is sent.
                        strBill = strBill & drdeBilL_vrijeme.ToString("dd.MM.yyyy HH:mm") & ";"
                        strBill = strBill & mod_text_format_CORRECT_CROATIAN_LETTERS(strBILL_konobar_name) & ";"
                        strBill = strBill & mod_convert_data_DOUBLE_To_STRING(dblBill_value)

                        bAddSeparator = True
                    Else
                        strBill = strBill & "="

                        strBill = strBill & iBill_ID & ";"
                        strBill = strBill & strBill_number & ";"
                        strBill = strBill & drdeBilL_vrijeme.ToString("dd.MM.yyyy HH:mm") & ";"
                        strBill = strBill & mod_text_format_CORRECT_CROATIAN_LETTERS(strBILL_konobar_name) & ";"
                        strBill = strBill & mod_convert_data_DOUBLE_To_STRING(dblBill_value)
                    End If
                End If

            Next

            ' The full string is built and returned as a whole. Nothing is sent while the loop is
            ' still running.
            Return strBill

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    Function RemoteOrder_StartOption_LISTA_RACUNI_DETALJI_PRINT_LAYOUT(ByVal in_AndroidSerial As String, ByVal kon_pswd As Integer, ByVal BillID As Integer) As String
        Try
            ' As in the bill list, the waiter is looked up first so the blink text can show the
            ' waiter name and the bill ID.
            Dim rowKon As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim str_konobar_name As String

            If rowKon IsNot Nothing Then
                str_konobar_name = mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name"))
            Else
                str_konobar_name = "?"
            End If
            Dim blink_text As String = str_frmser_BLINK_DetaljiArchiveRacuna & " " & str_UC_Konobar_LblStat_KONOBAR & " " & str_konobar_name & "   " & str_UC_Konobar_LblStat_BILL_ID & " " & BillID.ToString
            RemoteOrder_START_BLINK(blink_text)

            'SERVICE_REJECTED
            Dim dozvola As Integer = varConfig_BLUEPOS_SERVER_USERS.Dozvola_LISTA_RACUNI(in_AndroidSerial)
            ' This request is refused only when the permission is 0. Any other value, 1 included,
            ' may see the layout of any bill ID, with no check on which waiter owns it.
            If dozvola = 0 Then
                Return "ERR_SERVICE_REJECTED"
            End If

            'WEITER_ERR
            If rowKon Is Nothing Then
                ' The waiter must exist even though the waiter row is not used to build the
                ' layout.
                Return "WEITER_ERR"
            End If

            ' The bill is loaded by ID and rendered into the device print layout. The second
            ' argument, 1, is passed through to the layout builder unchanged.
            Dim objRac As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(BillID)
            Dim strBill As String = mod_Android_Get_Racun_PrintLayout_EMPTY(objRac, 1)
            Return strBill

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    Function RemoteOrder_StartOption_REZERVACIJA_INSERT(ByVal in_AndroidSerial As String, ByVal kon_pswd As Integer, ByVal st_broj As Integer, _
                                            ByVal Nadnevak As Date, ByVal ImeOsobe As String, ByVal KontaktMobitel As String, ByVal Napomena As String, _
                                            ByVal Total As Double, _
                                            ByVal in_arrSifreArtikala As Integer(), ByVal arrKolicineArtikala As Double(), ByVal arrNapomeneArtikala As String()) As String
        Try
            ' The table is looked up by its number, not by its key. A number with no matching
            ' table gives TABLE_ERR further down.
            Dim rowKon As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim rowSto As DataRow = modKonobar_Get_STOL_ByName_Row(st_broj)
            Dim str_konobar_name As String
            Dim str_stol_name As String
            If rowKon IsNot Nothing Then
                str_konobar_name = mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name"))
            Else
                str_konobar_name = "?"
            End If
            If rowSto IsNot Nothing Then
                str_stol_name = mod_convert_data_DB_To_APP_Get_TEXT(rowSto("st_name"))
            Else
                str_stol_name = "?"
            End If

            ' The blink text shows the waiter, the table and the reservation day, with "?" for a
            ' waiter or table that was not found.
            Dim blink_text As String = str_frmser_BLINK_KreiranjeRezervacije & " - " & " " & str_UC_Konobar_LblStat_KONOBAR & " " & str_konobar_name & _
                "   " & str_UC_Konobar_LblStat_STOL & " " & str_stol_name.ToString & _
                "   " & str_UC_Konobar_LblStat_NADNEVAK & " " & Nadnevak.ToString("dd.MM.yyyy")
            RemoteOrder_START_BLINK(blink_text)

            ''''''INSERT STAVKU UZMI PODATKE AKO VEC NE POSTOJI

            'Kontrola ako konobar za dati broj stola već ima otvorenu narudžbu onda je ne može dobiti
            'WEITER_EXISTS:imekonobara


            'WEITER_ERR
            If rowKon Is Nothing Then
                ' The waiter is checked before the table, so if both are unknown the reply is
                ' WEITER_ERR.
                Return "WEITER_ERR"
            End If
            'TABLE_ERR
            If rowSto Is Nothing Then
                Return "TABLE_ERR"
            End If

            Dim objRes As New cls_man_REZERVACIJA_Item

            ' An ID of -1 marks a reservation that is not yet stored. The update path compares
            ' against the same value to detect a missing record.
            objRes.ID = -1

            objRes.VrijemeRezervacije = Nadnevak
            ' The full date and time is kept as the reservation time. The date alone, set to
            ' midnight, is the reservation day used to find other reservations on that day.
            objRes.NadnevakRezervacije = New Date(Nadnevak.Year, Nadnevak.Month, Nadnevak.Day, 0, 0, 0)
            objRes.VrijemeUnosa = Now

            objRes.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowKon("kn_id_pk"))
            objRes.Konobar_Sifra = mod_convert_data_DB_To_APP_Get_INTEGER(rowKon("kn_sifra"))
            objRes.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name"))

            objRes.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowSto("st_id_pk"))
            ' The table number is read back from st_name as an integer, which matches how the
            ' table was found from st_broj.
            objRes.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(rowSto("st_name"))

            objRes.Person_Name = ImeOsobe
            objRes.Person_Mobile = KontaktMobitel
            objRes.Description = Napomena
            objRes.Ukupno = Total

            objRes.Check_In = False

            ' Items are loaded into a fresh empty stavke table, so the reservation holds only the
            ' articles sent in this request.
            objRes.StavkeDTable = mod_datatables_empty_Get_REZERVACIJA_STAVKE()
            objRes.StavkeDView = objRes.StavkeDTable.DefaultView

            ' Article codes, quantities and notes arrive as parallel arrays. If they cannot be
            ' turned into items, ARTICLE_ERR is returned before any database write.
            Dim bArtikliOK As Boolean = objRes.Add_Stavke_From_ANDROID(in_arrSifreArtikala, arrKolicineArtikala, arrNapomeneArtikala)
            If bArtikliOK = False Then
                Return "ARTICLE_ERR"
            End If

            ' A list object carrying only the day is passed to the header query, and the filled
            ' list that comes back replaces it.
            Dim objRes2 As New cls_man_REZERVACIJA_Lista
            objRes2.Nadnevak = objRes.NadnevakRezervacije
            objRes2 = var_DatabaseObject.DBase_Management_Get_RESERVATION_ZAGLAVLJE(objRes2)

            ' A reservation that already exists for the same table on the same day blocks the
            ' insert. The reply then names the waiter who holds it, for example
            ' "WEITER_EXISTS:Ana".
            Dim objRes3 As cls_man_REZERVACIJA_Item = objRes2.Get_Rezervacija_By_Table(objRes.Stol_ID)

            If objRes3 IsNot Nothing Then
                Return "WEITER_EXISTS:" & objRes3.Konobar_Name
            End If


            ' The insert runs only after the waiter, table, articles and same-table checks have
            ' all passed. Any failure inside it becomes SERVER_ERR.
            var_DatabaseObject.DBase_Management_Insert_RESERVATION(objRes)

            Return "SENT_OK"

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    Function RemoteOrder_StartOption_REZERVACIJA_UPDATE(ByVal in_AndroidSerial As String, ByVal ID As Integer, ByVal kon_pswd As Integer, ByVal st_broj As Integer, _
                                            ByVal Nadnevak As Date, ByVal ImeOsobe As String, ByVal KontaktMobitel As String, ByVal Napomena As String, _
                                            ByVal Total As Double, _
                                            ByVal in_arrSifreArtikala As Integer(), ByVal arrKolicineArtikala As Double(), ByVal arrNapomeneArtikala As String()) As String
        Try
            Dim rowKon As DataRow = modKonobar_Get_KONOBAR_Row_BY_SIFRA(kon_pswd)
            Dim rowSto As DataRow = modKonobar_Get_STOL_ByName_Row(st_broj)
            Dim str_konobar_name As String
            Dim str_stol_name As String
            If rowKon IsNot Nothing Then
                str_konobar_name = mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name"))
            Else
                str_konobar_name = "?"
            End If
            If rowSto IsNot Nothing Then
                str_stol_name = mod_convert_data_DB_To_APP_Get_TEXT(rowSto("st_name"))
            Else
                str_stol_name = "?"
            End If

            Dim blink_text As String = str_frmser_BLINK_IzmjenaRezervacije & " - " & " " & str_UC_Konobar_LblStat_KONOBAR & " " & str_konobar_name & _
                "   " & str_UC_Konobar_LblStat_STOL & " " & str_stol_name.ToString & _
                "   " & str_UC_Konobar_LblStat_NADNEVAK & " " & Nadnevak.ToString("dd.MM.yyyy")
            RemoteOrder_START_BLINK(blink_text)

            'WEITER_ERR
            If rowKon Is Nothing Then
                Return "WEITER_ERR"
            End If
            'TABLE_ERR
            If rowSto Is Nothing Then
                Return "TABLE_ERR"
            End If

            Dim objRes As New cls_man_REZERVACIJA_Item

            ' The reservation object is rebuilt from scratch with the caller's ID, so every stored
            ' field is replaced by the values sent in this request. Check_In is reset to False as
            ' well.
            objRes.ID = ID

            objRes.VrijemeRezervacije = Nadnevak
            objRes.NadnevakRezervacije = New Date(Nadnevak.Year, Nadnevak.Month, Nadnevak.Day, 0, 0, 0)
            objRes.VrijemeUnosa = Now

            objRes.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowKon("kn_id_pk"))
            objRes.Konobar_Sifra = mod_convert_data_DB_To_APP_Get_INTEGER(rowKon("kn_sifra"))
            objRes.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(rowKon("kn_name"))

            objRes.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(rowSto("st_id_pk"))
            objRes.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(rowSto("st_name"))

            objRes.Person_Name = ImeOsobe
            objRes.Person_Mobile = KontaktMobitel
            objRes.Description = Napomena
            objRes.Ukupno = Total

            objRes.Check_In = False

            objRes.StavkeDTable = mod_datatables_empty_Get_REZERVACIJA_STAVKE()
            objRes.StavkeDView = objRes.StavkeDTable.DefaultView

            Dim bArtikliOK As Boolean = objRes.Add_Stavke_From_ANDROID(in_arrSifreArtikala, arrKolicineArtikala, arrNapomeneArtikala)
            If bArtikliOK = False Then
                Return "ARTICLE_ERR"
            End If
            ' The stored record is read only to confirm that it exists. The lookup returns an item
            ' with ID -1 when nothing is found.
            Dim objRes2 As cls_man_REZERVACIJA_Item = var_DatabaseObject.DBase_Management_Get_RESERVATION_BY_ID(objRes.ID)
            If objRes2.ID = -1 Then
                Return "RESERVATION_NOT_EXISTS"
            End If


            ' The update is written after the waiter, table and article checks and the existence
            ' check have all passed.
            var_DatabaseObject.DBase_Management_Update_RESERVATION(objRes)
            Return "SENT_OK"

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    Function RemoteOrder_StartOption_REZERVACIJA_DELETE(ByVal in_AndroidSerial As String, ByVal ID As Integer) As String
        Try

            ' Only the reservation ID can be shown here, because no reservation data has been
            ' loaded yet.
            Dim blink_text As String = str_frmser_BLINK_PonistavanjeRezervacije & " - " & " " & ID
            RemoteOrder_START_BLINK(blink_text)

            ' The delete runs with no waiter or permission check. RES_DELETE_OK is returned
            ' whenever the call does not throw.
            var_DatabaseObject.DBase_Management_Delete_RESERVATION(ID)
            Return "RES_DELETE_OK"

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

    Function RemoteOrder_StartOption_REZERVACIJA_DETALJI(ByVal in_AndroidSerial As String, ByVal ID As Integer) As String
        Try
            Dim blink_text As String = str_frmser_BLINK_DetaljiRezervacije & " - " & " " & ID
            RemoteOrder_START_BLINK(blink_text)

            ' An ID of -1 on the loaded item means no reservation has that ID.
            Dim objRes As cls_man_REZERVACIJA_Item = var_DatabaseObject.DBase_Management_Get_RESERVATION_BY_ID(ID)

            If objRes.ID = -1 Then
                Return "RESERVATION_NOT_EXISTS"
            End If

            Dim strReservationDetails_Head As String = ""
            ' Header fields in order: ID, waiter code, table number, then year, month, day, hour
            ' and minute as separate numbers.
            strReservationDetails_Head = strReservationDetails_Head & objRes.ID & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.Konobar_Sifra & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.Stol_Number & ";"

            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeRezervacije.Year & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeRezervacije.Month & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeRezervacije.Day & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeRezervacije.Hour & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeRezervacije.Minute & ";"
            ' The same reservation time is also sent already formatted, followed by the entry
            ' time, both as dd.MM.yyyy HH:mm.
            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeRezervacije.ToString("dd.MM.yyyy HH:mm") & ";"
            strReservationDetails_Head = strReservationDetails_Head & objRes.VrijemeUnosa.ToString("dd.MM.yyyy HH:mm") & ";"

            ' Person name, mobile number and note go through the Croatian letter conversion, the
            ' same as the article texts below.
            strReservationDetails_Head = strReservationDetails_Head & mod_text_format_CORRECT_CROATIAN_LETTERS(objRes.Person_Name) & ";"
            strReservationDetails_Head = strReservationDetails_Head & mod_text_format_CORRECT_CROATIAN_LETTERS(objRes.Person_Mobile) & ";"
            strReservationDetails_Head = strReservationDetails_Head & mod_text_format_CORRECT_CROATIAN_LETTERS(objRes.Description) & ";"


            Dim strTotalSumString As String = mod_convert_data_DOUBLE_To_STRING(objRes.Ukupno)
            ' Any "." characters are removed from the formatted total. If the converter produced
            ' "1.234,50", the device would receive "1234,50".
            strTotalSumString = strTotalSumString.Replace(".", "")
            strReservationDetails_Head = strReservationDetails_Head & strTotalSumString

            Dim iStavke2 As Integer = objRes.StavkeDView.Count
            ' The "#" that starts the item section is added only when there is at least one item.
            ' A reservation without items ends right after the total.
            If iStavke2 <> 0 Then
                strReservationDetails_Head = strReservationDetails_Head & "#"
            End If
            For dfg = 0 To iStavke2 - 1

                ' Items after the first are separated by "=", which matches the record layout of
                ' the bill list.
                If dfg <> 0 Then
                    strReservationDetails_Head = strReservationDetails_Head & "="
                End If

                Dim strArNaziv As String = mod_convert_data_DB_To_APP_Get_TEXT(objRes.StavkeDView(dfg)("ar_naziv"))
                Dim iArSifra As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(objRes.StavkeDView(dfg)("ar_sifra"))
                Dim dbKolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(objRes.StavkeDView(dfg)("rzs_kolicina"))
                Dim dbCijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(objRes.StavkeDView(dfg)("rzs_cijena"))
                Dim dbUkupno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(objRes.StavkeDView(dfg)("rzs_ukupno"))
                Dim strNapomena As String = mod_convert_data_DB_To_APP_Get_TEXT(objRes.StavkeDView(dfg)("rzs_napomena"))

                Dim strDB_kolicina As String
                Dim strDB_cijena As String
                Dim strDB_ukupno As String

                ' Quantity, price and line total go through the same formatting and dot removal as
                ' the header total.
                strDB_kolicina = mod_convert_data_DOUBLE_To_STRING(dbKolicina)
                strDB_cijena = mod_convert_data_DOUBLE_To_STRING(dbCijena)
                strDB_ukupno = mod_convert_data_DOUBLE_To_STRING(dbUkupno)

                strDB_kolicina = strDB_kolicina.Replace(".", "")
                strDB_cijena = strDB_cijena.Replace(".", "")
                strDB_ukupno = strDB_ukupno.Replace(".", "")

                strArNaziv = mod_text_format_CORRECT_CROATIAN_LETTERS(strArNaziv)
                strNapomena = mod_text_format_CORRECT_CROATIAN_LETTERS(strNapomena)

                ' Each item has six fields: article code, name, quantity, price, line total and
                ' note.
                strReservationDetails_Head = strReservationDetails_Head & iArSifra & ";" & strArNaziv & ";" & strDB_kolicina & ";" & strDB_cijena & ";" & strDB_ukupno & ";" & strNapomena

            Next

            ' An example reply with two items is
            ' "header;...;total#code;name;qty;price;sum;note=code;...".
            Return strReservationDetails_Head

        Catch ex As Exception
            Return "SERVER_ERR"
        End Try
    End Function

End Class
