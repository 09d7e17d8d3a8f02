''' <summary>
''' Compares rows of a source stock-state report with a destination table of stock items and
''' classifies each row. The constructor copies the report view into its own table and adds three
''' result columns. It matches each row to a destination si_id_pk by exact name and code through
''' Get_Sirovina_ID_From_NAME_AND_SIFRA, then sets a STATE per row and counts rows with positive
''' stock, zero rows and other rows in the three counters. It then exposes the table's DefaultView
''' and calls Recalculate_TOTALS, which sums source values, matched positive values and unmatched
''' rows.
''' </summary>
Public Class cls_man_SKLADISTE_POCETNA_PRIMKA_Item

    Public DTable_Stanje_Skladista_SRC As DataTable
    Public DView_Stanje_Skladista_SRC As DataView
    Public Total_SRC As Double
    Public Total_DEST As Double
    Public Errors_Count As Double

    Public var_Count_Primka As Integer
    Public var_Count_Greske_Kol_Fin As Integer
    Public var_Count_Zero As Integer

    Public DTable_Sirovine_DEST As DataTable

    'SORT
    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""

    Public Database_name_Source As String = ""
    Public Database_name_Destination As String = ""

    Public Sub New(in_Source_StanjeSklad_Obj As cls_sklad_REPORT_Stanje_Detaljno, in_Destination_Sirovine_DTable As DataTable)

        'Persist objekte
        Me.DTable_Stanje_Skladista_SRC = in_Source_StanjeSklad_Obj.ResultListDView_STANJE_SKLADISTA.ToTable()
        Me.DTable_Sirovine_DEST = in_Destination_Sirovine_DTable
        ' This value is overwritten by Recalculate_TOTALS at the end of the constructor with the
        ' sum of VrijednostZalihe.
        Me.Total_SRC = in_Source_StanjeSklad_Obj.Total

        'dodatni stupac RESULT
        DTable_Stanje_Skladista_SRC.Columns.Add("si_id_pk_DEST", Type.GetType("System.Int32"))
        DTable_Stanje_Skladista_SRC.Columns.Add("SOURCE_DEST_OK", Type.GetType("System.String"))
        DTable_Stanje_Skladista_SRC.Columns.Add("STATE", Type.GetType("System.String"))

        Me.var_Count_Primka = 0
        Me.var_Count_Greske_Kol_Fin = 0
        Me.var_Count_Zero = 0

        'provjera postojanje ID-a
        Dim var_Sirovina_Name As String = ""
        Dim var_Sirovina_Sifra As String = ""
        Dim var_Sirovina_Count As Double = 0
        Dim var_Sirovina_Price As Double = 0

        Dim var_Destination_Sirovina_ID As Integer = 0

        For Each itmRow As DataRow In DTable_Stanje_Skladista_SRC.Rows

            'idi po redovima TABELE
            var_Sirovina_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(itmRow("SirName"))
            var_Sirovina_Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(itmRow("SirSifra"))

            var_Sirovina_Count = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("KolicinaNaSkladistu"))
            var_Sirovina_Price = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("VrijednostZalihe"))

            'pronadji id u destination sirovinama
            var_Destination_Sirovina_ID = Get_Sirovina_ID_From_NAME_AND_SIFRA(var_Sirovina_Name, var_Sirovina_Sifra)

            If var_Destination_Sirovina_ID <> -1 Then
                'postoji id dodati redak
                itmRow("si_id_pk_DEST") = var_Destination_Sirovina_ID
                itmRow("SOURCE_DEST_OK") = mod_LANGUAGE.str_OK
            Else
                'ne postoji id staviti null redak
                itmRow("si_id_pk_DEST") = System.DBNull.Value
                itmRow("SOURCE_DEST_OK") = mod_LANGUAGE.str_GRESKA
            End If

            'ima id, pogledaj stanje i cijenu
            If var_Destination_Sirovina_ID <> -1 Then
                ' Only rows with both quantity and value positive count as OK. Quantity 5 with
                ' value 0, or any negative figure, falls through to str_MINUS.
                If var_Sirovina_Count > 0 And var_Sirovina_Price > 0 Then
                    itmRow("STATE") = mod_LANGUAGE.str_OK
                    var_Count_Primka += 1
                ElseIf var_Sirovina_Count = 0 And var_Sirovina_Price = 0 Then
                    itmRow("STATE") = mod_LANGUAGE_NEW.str_NULA
                    var_Count_Zero += 1
                Else
                    itmRow("STATE") = mod_LANGUAGE_NEW.str_MINUS
                    var_Count_Greske_Kol_Fin += 1
                End If
                'nema id
            Else
                itmRow("STATE") = mod_LANGUAGE.str_GRESKA
            End If
        Next


        'postavke DVIEW objekta
        Me.DView_Stanje_Skladista_SRC = DTable_Stanje_Skladista_SRC.DefaultView

        'izračunaj ukupno
        Me.Recalculate_TOTALS()

    End Sub
    ''' <summary>
    ''' Returns the si_id_pk of the first destination row whose si_sifra and si_ime both equal the
    ''' inputs, or -1 if none does. Callers treat -1 as not found.
    ''' </summary>
    Public Function Get_Sirovina_ID_From_NAME_AND_SIFRA(in_Name As String, in_sifra As String) As Integer
        Dim result As Integer = -1

        Dim sirovina_sifra_TMP As String = ""
        Dim sirovina_name_TMP As String = ""
        Dim sirovina_ID_TMP As Integer = 0

        For Each itmRow As DataRow In Me.DTable_Sirovine_DEST.Rows
            sirovina_sifra_TMP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(itmRow("si_sifra"))
            sirovina_name_TMP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(itmRow("si_ime"))
            sirovina_ID_TMP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(itmRow("si_id_pk"))

            ' Both fields must match, so the same name under a different code is not found.
            If sirovina_sifra_TMP = in_sifra And sirovina_name_TMP = in_Name Then
                result = sirovina_ID_TMP
                Exit For
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Total_SRC sums VrijednostZalihe over all rows. Total_DEST adds only rows with a destination
    ''' ID other than -1 and positive quantity and value, the same condition that sets STATE to OK.
    ''' Errors_Count counts rows whose converted ID is -1.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Me.Total_SRC = 0
        Me.Total_DEST = 0
        Me.Errors_Count = 0

        Dim MY_text As String = ""
        Dim id_dest As Integer = 0

        Dim iznos_TMP As Double = 0
        For Each itmRow As DataRow In Me.DTable_Stanje_Skladista_SRC.Rows
            'od source sve zbraja
            id_dest = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(itmRow("si_id_pk_DEST"))
            MY_text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("VrijednostZalihe"))
            iznos_TMP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("KolicinaNaSkladistu"))

            'od destination vracamo samo one koji imaju id i koliku iznos != 0
            Me.Total_SRC += MY_text

            If id_dest <> -1 Then
                ' For example, quantity 3 with value 45 adds 45 here, while quantity 0 with value
                ' 45 counts only toward Total_SRC.
                If iznos_TMP > 0 And MY_text > 0 Then
                    Me.Total_DEST += MY_text
                End If
            Else
                Me.Errors_Count += 1
            End If
        Next
    End Sub

End Class
