''' <summary>
''' Keeps, for each Android device serial, which actions that device's user may perform, in a
''' DataTable whose columns are set up by the constructor. Rows are not added here:
''' Get_Android_User_Row and the Dozvola_ functions only read whatever rows Var_DataTable holds when
''' they run. Each lookup scans the rows in order and compares the argument with the row's
''' AndroidSerial, converted through mod_convert_data_DB_To_APP_Get_TEXT. It stops at the first
''' match and converts one column to its return type. A serial with no row yields False, 0 or
''' Nothing, so an unknown device gets no permission from these functions.
''' </summary>
<Serializable()> Public Class cls_settings_android_server_user_list

    '****************  USER KOJI MOGU LOGIRATI NA ANDROID APP  *******************

    'NAPRAVITI LISTU UPDAJTOVA I INSERTOVA PRILIKOM POVEĆANJA BROJA AZURIANJA
    'NOTEPAD VRYBP.txt

    'Serial, String
    'Descriptiom, String
    'Use_FinIzvj_All, BOOLEAN
    'Use_FinIzvj_Konobar, BOOLEAN
    'Use_Ponistavanje_Narudzbe, BOOLEAN
    'Use_Izdavanje_Racuna, BOOLEAN
    'Use_Pregled_Racuna, INTEGER
    'Use_Pregled_Narudzbi, BOOLEAN
    'Use_Pregled_OtvorenihStolova, BOOLEAN
    'Use_SlanjePoruke, BOOLEAN
    'ADD PRAVA UBUDUĆE AKO SE BUDU TREBALA (POLJE ZA UBUDUĆE U KASNIJIM VERIZIJAMA )

    'METHODE:
    'Get_Android_User_Row
    'Dozvola_FINANCIJSKI_IZVJESTAJ_UKUPNO
    'Dozvola_FINANCIJSKI_IZVJESTAJ_KONOBAR
    'Dozvola_PONISTAVANJE_NARUDZBE
    'Dozvola_IZDAVANJE_RACUNA
    'Dozvola_LISTA_NARUDZBE
    'Dozvola_LISTA_RACUNI
    'Dozvola_LISTA_OTVORENI_RACUNI
    'Dozvola_PORUKA
    'Dozvola_ISPIS_RACUNA

    'Dosta je ako se ima početni SETTING_DATA.
    Public Var_DataTable As DataTable

    ''' <summary>
    ''' Builds the empty schema. Every column name added here is looked up by string in the
    ''' functions below, so renaming or removing one makes DataRow.Item throw in those lookups,
    ''' which the Dozvola_ functions catch and turn into False or 0.
    ''' </summary>
    Public Sub New()
        Try

            Var_DataTable = New DataTable


            ' AndroidSerial is the key every lookup compares against. The table does not enforce
            ' uniqueness, so with duplicate serials only the first row in table order is used.
            Var_DataTable.Columns.Add("AndroidSerial", Type.GetType("System.String"))
            Var_DataTable.Columns.Add("Description", Type.GetType("System.String"))

            Var_DataTable.Columns.Add("Use_FinIzvj_All", Type.GetType("System.Boolean"))
            Var_DataTable.Columns.Add("Use_FinIzvj_Konobar", Type.GetType("System.Boolean"))
            Var_DataTable.Columns.Add("Use_Ponistavanje_Narudzbe", Type.GetType("System.Boolean"))

            Var_DataTable.Columns.Add("Use_Izdavanje_Racuna", Type.GetType("System.Boolean"))
            ' Unlike its neighbours this column is Int32 rather than Boolean. It is read only by
            ' Dozvola_LISTA_RACUNI, which returns the number itself instead of a yes/no answer.
            Var_DataTable.Columns.Add("Use_Pregled_Racuna", Type.GetType("System.Int32"))
            Var_DataTable.Columns.Add("Use_Pregled_Narudzbi", Type.GetType("System.Boolean"))
            Var_DataTable.Columns.Add("Use_Pregled_OtvorenihStolova", Type.GetType("System.Boolean"))
            Var_DataTable.Columns.Add("Use_Pregled_StanjeSkladista", Type.GetType("System.Boolean"))

            Var_DataTable.Columns.Add("Use_SlanjePoruke", Type.GetType("System.Boolean"))
            Var_DataTable.Columns.Add("Use_IspisRacunaNaPOS", Type.GetType("System.Boolean"))

            Var_DataTable.Columns.Add("Use_DESCRIPTION_ALL", Type.GetType("System.String"))

        Catch ex As Exception
            ' A failure part-way leaves Var_DataTable with only the columns added before the
            ' error. The object is still created and the error is only logged.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7463564536" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DataRow held in Var_DataTable, so a caller that edits the returned row edits the
    ''' table. Returns Nothing for an empty serial or when no row matches.
    ''' </summary>
    Public Function Get_Android_User_Row(ByVal inSerial As String) As DataRow

        Try
            ' In Visual Basic a Nothing string compares equal to "", so a Nothing argument already
            ' returns here through the first test.
            If inSerial = "" Or inSerial Is Nothing Then
                Return Nothing
            End If

            ' Linear scan in row order; the cost grows with the number of devices, and the first
            ' matching row wins.
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    Return Var_DataTable.Rows(rw)
                End If
            Next

            Return Nothing
        Catch

        End Try
    End Function

    ''' <summary>
    ''' Unlike Get_Android_User_Row, this function and its siblings do not reject an empty serial;
    ''' "" is compared like any other value. Example: for a row with AndroidSerial "A1" and
    ''' Use_FinIzvj_All True, "A1" gives True; "B2" matches no row and leaves mUse at False.
    ''' </summary>
    Public Function Dozvola_FINANCIJSKI_IZVJESTAJ_UKUPNO(ByVal inSerial As String) As Boolean
        Try
            ' Starting at False makes a denial the result when no row matches or the table is
            ' empty.
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    ' The stored value is read through mod_convert_data_DB_To_APP_Get_BOOLEAN
                    ' rather than a direct cast. Exit For keeps a later row with the same serial
                    ' from overriding the first match.
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_FinIzvj_All"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            ' Any exception, such as a missing column, is logged and treated as no permission.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744345455" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same scan and fallbacks as Dozvola_FINANCIJSKI_IZVJESTAJ_UKUPNO, reading Use_FinIzvj_Konobar
    ''' instead.
    ''' </summary>
    Public Function Dozvola_FINANCIJSKI_IZVJESTAJ_KONOBAR(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_FinIzvj_Konobar"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("432525222" & vbNewLine & ex.ToString)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Same scan, reading Use_Ponistavanje_Narudzbe; returns False on no match or on error.
    ''' </summary>
    Public Function Dozvola_PONISTAVANJE_NARUDZBE(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_Ponistavanje_Narudzbe"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function

    Public Function Dozvola_IZDAVANJE_RACUNA(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_Izdavanje_Racuna"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads Use_Pregled_StanjeSkladista with the same first-match scan.
    ''' </summary>
    Public Function Dozvola_STANJE_SKLADISTA(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_Pregled_StanjeSkladista"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function

    Public Function Dozvola_PORUKA(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_SlanjePoruke"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads Use_IspisRacunaNaPOS with the same first-match scan.
    ''' </summary>
    Public Function Dozvola_ISPIS_RACUNA(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_IspisRacunaNaPOS"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function

    Public Function Dozvola_LISTA_NARUDZBE(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_Pregled_Narudzbi"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function


    Public Function Dozvola_LISTA_OTVORENI_RACUNI(ByVal inSerial As String) As Boolean
        Try
            Dim mUse As Boolean = False
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_BOOLEAN(Var_DataTable.Rows(rw).Item("Use_Pregled_OtvorenihStolova"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343465" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the Use_Pregled_Racuna number, converted by mod_convert_data_DB_To_APP_Get_INTEGER.
    ''' The result is 0 when no row matches and also on error, so callers cannot tell either case
    ''' from a stored 0.
    ''' </summary>
    Public Function Dozvola_LISTA_RACUNI(ByVal inSerial As String) As Integer
        Try
            Dim mUse As Integer = 0
            For rw As Integer = 0 To Var_DataTable.Rows.Count - 1
                If inSerial = mod_convert_data_DB_To_APP_Get_TEXT(Var_DataTable.Rows(rw).Item("AndroidSerial")) Then
                    mUse = mod_convert_data_DB_To_APP_Get_INTEGER(Var_DataTable.Rows(rw).Item("Use_Pregled_Racuna"))
                    Exit For
                End If
            Next
            Return mUse
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("576343466" & vbNewLine & ex.ToString)
            Return 0
        End Try
    End Function

End Class
