''' <summary>
''' Holds a set of lookup DataTables that callers fill, plus Check_Exists functions that each test
''' whether a given row has an exact match in one of those tables. A match is found only when every
''' compared field is equal in the same table row. When a match is found, the function returns an
''' empty string; otherwise it returns a one-line description built from the input row's values. Any
''' exception, such as a table left unassigned or a column missing, is shown in a message box and
''' its message returned, so callers cannot tell an error from a missing match by emptiness alone.
''' </summary>
Public Class cls_temp_data_all

    ''' <summary>
    ''' Public fields with no initial value; each Check_Exists function reads exactly one of them
    ''' and fails into its Catch if that table is still Nothing.
    ''' </summary>
    Public DataTable_Artikli As DataTable
    Public DataTable_Djelatnici As DataTable
    Public DataTable_Placanje As DataTable
    Public DataTable_Kase As DataTable
    Public DataTable_PDV_Grupe As DataTable
    Public DataTable_Grupe_Artikala As DataTable
    Public DataTable_Tvrtke As DataTable
    Public DataTable_Dobavljaci As DataTable
    Public DataTable_Narucitelji As DataTable
    Public DataTable_Mj_Otpreme As DataTable
    Public DataTable_TouchScreenGrupe As DataTable
    Public DataTable_TouchScreenGrupeArtikli As System.Data.DataTable

    ''' <summary>
    ''' Matches on ks_id_pk and ks_name together. Example: input id 3 named "A" against a table row
    ''' with id 3 named "B" does not match, so the result is "KASA    ID (3)  NAME (A)".
    ''' </summary>
    Public Function Check_Exists_Kase(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempName As String

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ks_id_pk"))
            tempName = mod_convert_data_DB_To_APP_Get_TEXT(inRow("ks_name"))
            '-
            tempCount = Me.DataTable_Kase.Rows.Count
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Kase.Rows(i)("ks_id_pk"))) AndAlso _
                    (tempName = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_Kase.Rows(i)("ks_name"))) Then

                    ' The first matching row ends the search; Return inside Try skips the
                    ' description building.
                    Return ""
                End If
            Next
            '-
            resultAddOn = "KASA    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "NAME (" & tempName & ")"
            result = resultAddOn
        Catch ex As Exception
            ' The message is both displayed and returned, so a caller that treats any non-empty
            ' result as "not found" also treats errors that way.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

    ''' <summary>
    ''' Same pattern as Check_Exists_Kase, using kn_id_pk and kn_name against DataTable_Djelatnici.
    ''' </summary>
    Public Function Check_Exists_Djelatnik(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempName As String

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("kn_id_pk"))
            tempName = mod_convert_data_DB_To_APP_Get_TEXT(inRow("kn_name"))
            '-
            tempCount = Me.DataTable_Djelatnici.Rows.Count
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Djelatnici.Rows(i)("kn_id_pk"))) AndAlso _
                    (tempName = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_Djelatnici.Rows(i)("kn_name"))) Then

                    Return ""
                End If
            Next
            '-
            resultAddOn = "DJELATNIK    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "NAME (" & tempName & ")"
            result = resultAddOn
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

    ''' <summary>
    ''' Adds gpdv_postotak to the match. Because Double is compared with =, a value that differs
    ''' only in its last binary digit counts as a mismatch.
    ''' </summary>
    Public Function Check_Exists_Grupe_PDV(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempName As String
        Dim tempPostotak As Double

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("gpdv_id_pk"))
            tempName = mod_convert_data_DB_To_APP_Get_TEXT(inRow("gpdv_name"))
            tempPostotak = mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpdv_postotak"))
            '-
            tempCount = Me.DataTable_PDV_Grupe.Rows.Count
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_PDV_Grupe.Rows(i)("gpdv_id_pk"))) AndAlso _
                    (tempName = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_PDV_Grupe.Rows(i)("gpdv_name"))) AndAlso _
                    (tempPostotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DataTable_PDV_Grupe.Rows(i)("gpdv_postotak"))) Then

                    Return ""
                End If
            Next
            '-
            resultAddOn = "PDV GRUPA    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "NAME (" & tempName & ")  "
            ' Double.ToString uses the current culture, so 25.5 may appear as "25,5" in the
            ' description.
            resultAddOn &= "POSTOTAK (" & tempPostotak.ToString & ")"
            result = resultAddOn
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

    ''' <summary>
    ''' Matches DataTable_Tvrtke on tv_id_pk and tv_ime; the label says NAME though the column is
    ''' tv_ime.
    ''' </summary>
    Public Function Check_Exists_TVRTKE(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempName As String

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("tv_id_pk"))
            tempName = mod_convert_data_DB_To_APP_Get_TEXT(inRow("tv_ime"))
            '-
            tempCount = Me.DataTable_Tvrtke.Rows.Count
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Tvrtke.Rows(i)("tv_id_pk"))) AndAlso _
                    (tempName = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_Tvrtke.Rows(i)("tv_ime"))) Then

                    Return ""
                End If
            Next
            '-
            resultAddOn = "TVRTKA    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "NAME (" & tempName & ")"
            result = resultAddOn
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

    ''' <summary>
    ''' Matches DataTable_Narucitelji on na_id_pk and na_ime, in the same way as
    ''' Check_Exists_TVRTKE.
    ''' </summary>
    Public Function Check_Exists_NARUCITELJI(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempName As String

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("na_id_pk"))
            tempName = mod_convert_data_DB_To_APP_Get_TEXT(inRow("na_ime"))
            '-
            tempCount = Me.DataTable_Narucitelji.Rows.Count
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Narucitelji.Rows(i)("na_id_pk"))) AndAlso _
                    (tempName = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_Narucitelji.Rows(i)("na_ime"))) Then

                    Return ""
                End If
            Next
            '-
            resultAddOn = "NARUCITELJ    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "NAME (" & tempName & ")"
            result = resultAddOn
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

    ''' <summary>
    ''' Compares seven fields at once: id, code, name, two prices, category id and tax id. A row
    ''' that differs in any one of them, such as a changed price, is reported as not existing.
    ''' </summary>
    Public Function Check_Exists_ARTIKLI(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempCijena As Double
        Dim tempCijenaPopust As Double
        Dim tempKategID As Integer
        Dim tempPDV_ID As Integer
        Dim tempNAME As String
        Dim tempSifra As Integer

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_id_pk"))
            ' ar_sifra goes through the integer converter, so a code stored as text in a
            ' non-numeric form is compared according to whatever that converter returns for it.
            tempSifra = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_sifra"))
            tempNAME = mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_naziv"))
            tempCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ar_cijena"))
            tempCijenaPopust = mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ar_cijena_popust"))
            tempKategID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_kategorija_fk"))
            tempPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_pdv_fk"))
            '-
            tempCount = Me.DataTable_Artikli.Rows.Count
            ' And does not short-circuit, so all seven column conversions run for every table row,
            ' even after the id has already failed to match.
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Artikli.Rows(i)("ar_id_pk"))) And _
                    (tempSifra = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Artikli.Rows(i)("ar_sifra"))) And _
                    (tempNAME = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_Artikli.Rows(i)("ar_naziv"))) And _
                    (tempCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DataTable_Artikli.Rows(i)("ar_cijena"))) And _
                    (tempCijenaPopust = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DataTable_Artikli.Rows(i)("ar_cijena_popust"))) And _
                    (tempKategID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Artikli.Rows(i)("ar_kategorija_fk"))) And _
                    (tempPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Artikli.Rows(i)("ar_pdv_fk"))) Then

                    Return ""
                End If
            Next
            '-
            resultAddOn = "ARTIKAL    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "SIFRA (" & tempSifra.ToString & ")  "
            resultAddOn &= "NAME (" & tempNAME & ")  "
            resultAddOn &= "CIJENA (" & tempCijena.ToString & ")  "
            resultAddOn &= "CIJENA POP (" & tempCijenaPopust.ToString & ")  "
            resultAddOn &= "KAT ID (" & tempKategID.ToString & ")  "
            ' This description ends with two trailing spaces, unlike those of the other
            ' Check_Exists functions.
            resultAddOn &= "PDV ID (" & tempPDV_ID.ToString & ")  "
            result = resultAddOn

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

    ''' <summary>
    ''' Matches DataTable_Placanje on id, name, category id and commission, again using
    ''' non-short-circuit And.
    ''' </summary>
    Public Function Check_Exists_NACINI_PLACANJA(ByVal inRow As DataRow) As String
        Dim result As String
        Dim resultAddOn As String = ""
        '- 
        Dim tempCount As Integer
        Dim i As Integer
        '-
        Dim tempID As Integer
        Dim tempName As String
        Dim tempKategoriaId As Integer
        Dim tempProvizija As Double

        Try

            '-
            tempID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_id_pk"))
            tempName = mod_convert_data_DB_To_APP_Get_TEXT(inRow("np_name"))
            tempKategoriaId = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_category_fk"))
            ' The commission is a Double compared exactly, so stored and incoming values must be
            ' bit-identical to match.
            tempProvizija = mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("np_kar_provizija"))
            '-
            tempCount = Me.DataTable_Placanje.Rows.Count
            For i = 0 To (tempCount - 1)
                '-
                If (tempID = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Placanje.Rows(i)("np_id_pk"))) And _
                    (tempName = mod_convert_data_DB_To_APP_Get_TEXT(Me.DataTable_Placanje.Rows(i)("np_name"))) And _
                    (tempKategoriaId = mod_convert_data_DB_To_APP_Get_INTEGER(Me.DataTable_Placanje.Rows(i)("np_category_fk"))) And _
                    (tempProvizija = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DataTable_Placanje.Rows(i)("np_kar_provizija"))) Then

                    Return ""
                End If
            Next
            '-
            resultAddOn = "N.PLAĆANJA    "
            resultAddOn &= "ID (" & tempID.ToString & ")  "
            resultAddOn &= "NAME (" & tempName & ")  "
            resultAddOn &= "KATEG ID (" & tempKategoriaId.ToString & ")  "
            resultAddOn &= "PROVIZIJA (" & tempProvizija.ToString & ")"
            result = resultAddOn
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = ex.Message
        End Try

        '-
        Return result
    End Function

  
End Class
