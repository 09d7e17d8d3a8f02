' Formats values for the fiscalisation web service, parses its date strings back, maps payment
' categories to letters, and runs the interactive signing of unsigned records for the current and
' previous business years. The two ACTION routines follow one pattern: read counts from a database
' object, ask the user, hand a DataView to the modal frm_Pub_WAIT_FISKALIZACIJA_RACUNI form, then
' report its OK and error counts. They rely on module-level state set elsewhere
' (var_DatabaseObject, pubCertifikat, varConfig_FISKALIZACIJA, varConfig_WORK_VARIABLES). The date
' formatter and parser use the same "dd.MM.yyyyTHH:mm:ss" layout, so their output and input match.
Option Explicit On

Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Public Module mod_FISKALIZACIJA

    Public Function mod_fiskalizacija_WebService_Get_String_FROM_DOUBLE(inVal As Double) As String

        Try
            ' The "0.00" format with InvariantCulture always gives exactly two decimals and a dot,
            ' so 12.5 becomes "12.50", 3.456 rounds to "3.46" and -1.2 becomes "-1.20".
            Dim strRet = inVal.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
            strRet = strRet.Replace(",", ".")
            Return strRet
        Catch ex As Exception
            ' On any exception the error is logged with a fixed code and an empty string is
            ' returned, so callers must allow for "" instead of a number.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3399023200" & vbNewLine & ex.ToString)
            Return ""
        End Try

    End Function

    Public Function mod_fiskalizacija_WebService_Get_String_FROM_DATE_TIME(inObj As DateTime) As String
        Try
            ' Each component is taken separately and padded below to two digits, giving a
            ' fixed-width "dd.MM.yyyyTHH:mm:ss" string; hour 9, minute 4, second 30 becomes
            ' "09:04:30" in the time part.
            Dim strDay As String = inObj.Day.ToString
            Dim strMonth As String = inObj.Month.ToString
            Dim strYear As String = inObj.Year.ToString
            Dim strHour As String = inObj.Hour.ToString
            Dim strMinute As String = inObj.Minute.ToString
            Dim strSecond As String = inObj.Second.ToString


            If (strDay.Length = 1) Then strDay = "0" & strDay
            If (strMonth.Length = 1) Then strMonth = "0" & strMonth
            If (strYear.Length = 1) Then strYear = "0" & strYear
            If (strHour.Length = 1) Then strHour = "0" & strHour
            If (strMinute.Length = 1) Then strMinute = "0" & strMinute
            If (strSecond.Length = 1) Then strSecond = "0" & strSecond

            ' The literal "T" separates date from time, and mod_fiskalizacija_Get_DATE_From_XML
            ' splits on that same character.
            Dim inDateTime = strDay + "." + strMonth + "." + strYear + "T" + strHour + ":" + strMinute + ":" + strSecond

            Return inDateTime
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3399023202" & vbNewLine & ex.ToString)
            Return ""
        End Try

    End Function

    Public Function mod_fiskalizacija_WebService_Get_String_FROM_BOOLEAN(inVal As Boolean) As String
        ' Returns lowercase "true" or "false", not Boolean.ToString, which would give "True" or
        ' "False".
        If (inVal = True) Then
            Return "true"
        Else
            Return "false"
        End If

    End Function

    Public Function mod_fiskalizacija_Get_DATE_From_XML(inObj As String) As DateTime
        Try
            ' Expects the layout produced by
            ' mod_fiskalizacija_WebService_Get_String_FROM_DATE_TIME: the part before "T" holds
            ' day, month, year separated by dots and the part after it holds hour, minute, second
            ' separated by colons.
            Dim arrParts = inObj.Split("T"c)
            Dim arrParts_DATE = arrParts(0).Split("."c)
            Dim arrParts_TIME = arrParts(1).Split(":"c)

            ' The DateTime constructor takes year, month, day, so the date parts are used in
            ' reverse order (index 2, 1, 0).
            Dim outObj As New DateTime(CInt(arrParts_DATE(2)), CInt(arrParts_DATE(1)), CInt(arrParts_DATE(0)), CInt(arrParts_TIME(0)), CInt(arrParts_TIME(1)), CInt(arrParts_TIME(2)))

            Return outObj
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3399023203" & vbNewLine & ex.ToString)
            ' A missing "T", too few parts, non-numeric text or an impossible value such as month
            ' 13 throws; the error is logged and Nothing is returned, which for DateTime is its
            ' default value rather than a null.
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Maps a payment main category ID to the one-letter payment code; categories 5 and 7 both give
    ''' "O".
    ''' </summary>
    Public Function mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(Placanje_MainCategory_ID As Integer) As String
        Select Case Placanje_MainCategory_ID
            Case 1 'Cash Register
                Return "K"
            Case 2 'Account
                Return "G"
            Case 3 'Cheque
                Return "T"
            Case 4 'Store Credit
                ' Category 4 and any unlisted ID both return an empty string, so a caller cannot
                ' tell them apart by the result.
                Return ""
            Case 5 'Match Outstanding Card
                Return "O"
            Case 6 'Credit Card
                Return "C"
            Case 7 'SUBTOTAL
                Return "O"
            Case Else
                Return ""
        End Select
    End Function

    Public Sub mod_fiskalizacija_ACTION_TRENUTNA_GODINA()

        Try

            ' These bounds form a fixed wide span that the two list queries below receive as their
            ' date filter.
            Dim datFilterFromDate As New DateTime(2000, 1, 1)
            Dim datFilterToDate As New DateTime(3000, 1, 1)

            ' The counts are read once into the module-level CurObj_NepotpisaniRacuni_Info and are
            ' not re-read after the RACUNI pass, so the NAPOJNICE check below still uses the
            ' counts from before that pass.
            CurObj_NepotpisaniRacuni_Info = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_NEPOTPISANI_INFO()

            'RACUNI
            If (CurObj_NepotpisaniRacuni_Info.Nepotpisani_Racuni_COUNT <> 0) Then

                Dim strMessageBox As String = (str_Exit_ASK_NEPOTPISANI_RACUNI_1)

                strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANI_RACUNI_2) & " " & CurObj_NepotpisaniRacuni_Info.Nepotpisani_Racuni_COUNT.ToString & ". "
                strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANI_RACUNI_3)

                Dim msgbox_Questionable = New frm_Pub_MESSAGEBOX(strMessageBox, Enum_MessageBox.MSG_QUESTION)
                msgbox_Questionable.ShowDialog()

                ' Any result other than OK skips the signing and goes straight on to the NAPOJNICE
                ' check.
                If (msgbox_Questionable.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                    Dim CurList_RacuniZaPotpis_OBJ = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(datFilterFromDate, datFilterToDate)

                    ' The modal form receives the host name, certificate, list kind, the DataView
                    ' of records, the demo flag and the database object; after ShowDialog returns,
                    ' its count fields hold the outcome of the batch.
                    Dim frm_WORK As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.RACUN_LISTA, CurList_RacuniZaPotpis_OBJ.ListaRacuna_DView, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                    frm_WORK.ShowDialog()

                    Dim count_TOTAL = frm_WORK.count_TOTAL
                    Dim count_OK = frm_WORK.count_OK
                    Dim count_ERRORS = frm_WORK.count_ERRORS

                    Dim strMessageBox_END = mod_LANGUAGE.frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA & " " & mod_LANGUAGE.frmManagFiskNepotp_Msgbox_BROJ_POTPISANIH_RACUNA & " " & count_OK.ToString & ". " & mod_LANGUAGE.frmManagFiskNepotp_Msgbox_BROJ_GRESAKA & " " & count_ERRORS.ToString & "."

                    Dim msgbox = New frm_Pub_MESSAGEBOX(strMessageBox_END, Enum_MessageBox.MSG_INFO)
                    msgbox.ShowDialog()

                End If
            End If

            'NAPOJNICE
            If (CurObj_NepotpisaniRacuni_Info.Nepotpisane_Napojnice_COUNT <> 0) Then

                ' Unlike the RACUNI branch, the list is loaded before asking, and the user is
                ' asked only when its LAST_2_DANA table has rows.
                Dim CurList_Napojnice_Zaglavlje_OBJ = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI_NAPOJNICE(datFilterFromDate, datFilterToDate)

                If (CurList_Napojnice_Zaglavlje_OBJ.ListaRacuna_DTable_LAST_2_DANA.Rows.Count <> 0) Then

                    Dim strMessageBox As String = (str_Exit_ASK_NEPOTPISANE_NAPOJNICE_1)

                    ' The number shown is the row count of the LAST_2_DANA table, not
                    ' Nepotpisane_Napojnice_COUNT, so the two can differ.
                    strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANE_NAPOJNICE_2) & " " & CurList_Napojnice_Zaglavlje_OBJ.ListaRacuna_DTable_LAST_2_DANA.Rows.Count.ToString & ". "
                    strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANE_NAPOJNICE_3)

                    Dim msgbox_Questionable = New frm_Pub_MESSAGEBOX(strMessageBox, Enum_MessageBox.MSG_QUESTION)
                    msgbox_Questionable.ShowDialog()

                    If (msgbox_Questionable.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                        ' Only the LAST_2_DANA DataView is handed to the form, so NAPOJNICE
                        ' outside that view are not sent in this pass.
                        Dim frm_WORK As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.NAPOJNICA_LISTA, CurList_Napojnice_Zaglavlje_OBJ.ListaRacuna_DView_LAST_2_DANA, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                        frm_WORK.ShowDialog()

                        Dim count_TOTAL = frm_WORK.count_TOTAL
                        Dim count_OK = frm_WORK.count_OK
                        Dim count_ERRORS = frm_WORK.count_ERRORS

                        Dim strMessageBox_END = mod_LANGUAGE.frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA & " " & frmManag_Napojnice_FiskNepotp_Msgbox_BROJ_POTPISANIH_NAPOJNICA & " " & count_OK.ToString & ". " & mod_LANGUAGE.frmManagFiskNepotp_Msgbox_BROJ_GRESAKA & " " & count_ERRORS.ToString & "."

                        Dim msgbox = New frm_Pub_MESSAGEBOX(strMessageBox_END, Enum_MessageBox.MSG_INFO)
                        msgbox.ShowDialog()

                    End If
                End If
            End If

        Catch ex As Exception
            ' An exception in either branch is logged with a fixed code and ends the routine, so
            ' any later step does not run.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("565309178" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub mod_fiskalizacija_ACTION_PREDHODNA_GODINA()

        Try


            ' The persisted flag gates the whole routine; once True, it returns at once without
            ' opening the previous-year database.
            If (varConfig_WORK_VARIABLES.var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA = False) Then

                ' Builds a second connection to the previous year's database, whose name is
                ' DBNamePrefix followed by CurrentBussinessYear minus one, with the same host and
                ' credentials as the current one.
                Dim cls_settings_dbase_2 = New cls_settings_dbase(var_Config_DBASE.DBase_HOST, DBNamePrefix + (var_Config_DBASE.CurrentBussinessYear - 1).ToString, var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, (var_Config_DBASE.CurrentBussinessYear - 1))
                Dim var_DatabaseObject_2 = New cls_db_DATABASE(cls_settings_dbase_2)

                ' Continues only when DBase_Get_SYS_TEST_DATABASE returns True; otherwise nothing
                ' is shown and the flag stays False, so the check repeats on the next call.
                Dim bln_TEST_DBase As Boolean = var_DatabaseObject_2.DBase_Get_SYS_TEST_DATABASE()

                If (bln_TEST_DBase = True) Then

                    Dim CurObj_NepotpisaniRacuni_Info_2 = var_DatabaseObject_2.DBase_Pregledi_Get_RACUNI_NEPOTPISANI_INFO()

                    'RACUNI
                    If (CurObj_NepotpisaniRacuni_Info_2.Nepotpisani_Racuni_COUNT <> 0) Then

                        Dim datFilterFromDate As New DateTime(2000, 1, 1)
                        Dim datFilterToDate As New DateTime(3000, 1, 1)

                        Dim CurList_RacuniZaPotpis_OBJ_2 = var_DatabaseObject_2.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(datFilterFromDate, datFilterToDate)

                        ' Here the prompt depends on the list's DTable row count, and that row
                        ' count, not the info count, is shown to the user.
                        If (CurList_RacuniZaPotpis_OBJ_2.ListaRacuna_DTable.Rows.Count <> 0) Then

                            ' The lead text is a fixed literal instead of the language string used
                            ' for the current year, while the rest of the message uses the shared
                            ' language strings.
                            Dim strMessageBox As String = "Blue POS je detektirao da postoje nepotpisani računi u PREDHODNOJ POSLOVNOJ GODINI."

                            strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANI_RACUNI_2) & " " & CurList_RacuniZaPotpis_OBJ_2.ListaRacuna_DTable.Rows.Count.ToString & ". "
                            strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANI_RACUNI_3)

                            Dim msgbox_Questionable = New frm_Pub_MESSAGEBOX(strMessageBox, Enum_MessageBox.MSG_QUESTION)
                            msgbox_Questionable.ShowDialog()

                            If (msgbox_Questionable.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                                ' var_DatabaseObject_2 is passed so that the form works against
                                ' the previous year's database, not the current one.
                                Dim frm_WORK As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.RACUN_LISTA, CurList_RacuniZaPotpis_OBJ_2.ListaRacuna_DView, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject_2)
                                frm_WORK.ShowDialog()

                                Dim count_TOTAL = frm_WORK.count_TOTAL
                                Dim count_OK = frm_WORK.count_OK
                                Dim count_ERRORS = frm_WORK.count_ERRORS

                                Dim strMessageBox_END = mod_LANGUAGE.frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA & " " & mod_LANGUAGE.frmManagFiskNepotp_Msgbox_BROJ_POTPISANIH_RACUNA & " " & count_OK.ToString & ". " & mod_LANGUAGE.frmManagFiskNepotp_Msgbox_BROJ_GRESAKA & " " & count_ERRORS.ToString & "."

                                Dim msgbox = New frm_Pub_MESSAGEBOX(strMessageBox_END, Enum_MessageBox.MSG_INFO)
                                msgbox.ShowDialog()

                                ' The receipts batch sets and saves the flag only when it
                                ' finishes with zero errors and no unsigned tips are reported.
                                If (count_ERRORS = 0 AndAlso CurObj_NepotpisaniRacuni_Info_2.Nepotpisane_Napojnice_COUNT = 0) Then

                                    varConfig_WORK_VARIABLES.var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA = True
                                    ' The whole work-variables object is serialised to the config
                                    ' file in the application directory, so the flag survives a
                                    ' restart.
                                    modFile_SaveObject_Serialized(varConfig_WORK_VARIABLES, app_directory & "\" & str_CONFIG_FILE_NAME_WorkVariables)

                                End If
                            End If
                        End If
                    End If
                    'NAPOJNICE
                    If (CurObj_NepotpisaniRacuni_Info_2.Nepotpisane_Napojnice_COUNT <> 0) Then

                        Dim datFilterFromDate As New DateTime(2000, 1, 1)
                        Dim datFilterToDate As New DateTime(3000, 1, 1)

                        ' As in the current-year routine, only the LAST_2_DANA table and view of
                        ' the NAPOJNICE list decide the prompt and what is signed.
                        Dim CurList_Napojnice_Zaglavlje_OBJ_2 = var_DatabaseObject_2.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI_NAPOJNICE(datFilterFromDate, datFilterToDate)

                        If (CurList_Napojnice_Zaglavlje_OBJ_2.ListaRacuna_DTable_LAST_2_DANA.Rows.Count <> 0) Then

                            Dim strMessageBox As String = "Blue POS je detektirao da postoje nepotpisane napojnice u PREDHODNOJ POSLOVNOJ GODINI."

                            strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANE_NAPOJNICE_2) & " " & CurList_Napojnice_Zaglavlje_OBJ_2.ListaRacuna_DTable_LAST_2_DANA.Rows.Count.ToString & ". "
                            strMessageBox = strMessageBox + " " & (str_Exit_ASK_NEPOTPISANE_NAPOJNICE_3)

                            Dim msgbox_Questionable = New frm_Pub_MESSAGEBOX(strMessageBox, Enum_MessageBox.MSG_QUESTION)
                            msgbox_Questionable.ShowDialog()

                            If (msgbox_Questionable.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                                Dim frm_WORK As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.NAPOJNICA_LISTA, CurList_Napojnice_Zaglavlje_OBJ_2.ListaRacuna_DView_LAST_2_DANA, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject_2)
                                frm_WORK.ShowDialog()

                                Dim count_TOTAL = frm_WORK.count_TOTAL
                                Dim count_OK = frm_WORK.count_OK
                                Dim count_ERRORS = frm_WORK.count_ERRORS

                                Dim strMessageBox_END = mod_LANGUAGE.frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA & " " & frmManag_Napojnice_FiskNepotp_Msgbox_BROJ_POTPISANIH_NAPOJNICA & " " & count_OK.ToString & ". " & mod_LANGUAGE.frmManagFiskNepotp_Msgbox_BROJ_GRESAKA & " " & count_ERRORS.ToString & "."

                                Dim msgbox = New frm_Pub_MESSAGEBOX(strMessageBox_END, Enum_MessageBox.MSG_INFO)
                                msgbox.ShowDialog()

                                ' The flag is written only after a confirmed pass has finished; if
                                ' the user cancels or an error occurs, it stays False and the
                                ' prompts come back on the next call.
                                If (count_ERRORS = 0) Then

                                    varConfig_WORK_VARIABLES.var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA = True
                                    modFile_SaveObject_Serialized(varConfig_WORK_VARIABLES, app_directory & "\" & str_CONFIG_FILE_NAME_WorkVariables)

                                End If

                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Unlike the other handlers, the error is logged without a fixed code prefix.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try

    End Sub

End Module
