''' <summary>
''' Holds lookup tables as public DataTable fields, which callers fill and read directly. The two
''' functions scan DataTable_Artikli for the first row whose ar_id_pk equals the given article ID.
''' They return either that row's issuing-place key or its mi_oznaka label. Both need
''' DataTable_Artikli to be assigned first.
''' </summary>
Public Class cls_temp_data_all
    Public DataTable_Artikli As DataTable
    Public DataTable_Sirovine As DataTable
    Public DataTable_Normativi As DataTable

    Public DataTable_Konobari As DataTable
    Public DataTable_Stolovi As DataTable
    Public DataTable_Placanje As DataTable

    Public DataTable_Kase As DataTable

    Public DataTable_PDV_Grupe As DataTable
    Public DataTable_PNP_Grupe As DataTable

    Public DataTable_Grupe_Sirovina As DataTable
    Public DataTable_Grupe_Artikala As DataTable

    Public DataTable_Tvrtke As DataTable
    Public DataTable_Dobavljaci As DataTable
    Public DataTable_Narucitelji As DataTable

    Public DataTable_Mj_Izdavanja As DataTable
    Public DataTable_Mj_Otpreme As DataTable

    Public DataTable_TouchScreenGrupe As DataTable
    Public DataTable_TouchScreenGrupeArtikli As DataTable

    Public DataTable_NarudzbeNapomene As DataTable
    Public DataTable_NarudzbeNapomeneArtikli As DataTable

    Public DataTable_Terase As DataTable

    Public DataTable_Narudzbe_Slijedovi As DataTable

    Public DataTable_Smjene As DataTable

    ''' <summary>
    ''' Returns -1 when no row matches, and the first matching row's value otherwise.
    ''' </summary>
    Public Function Get_MjestoIzdavanja_ID_By_Artikal_ID(ByVal in_artikal_ID As Integer) As Integer
        Dim v_artikl_id As Integer
        Dim v_mi_id As Integer

        Dim in_mi_ID As Integer = -1

        For Each CurrentRow As DataRow In DataTable_Artikli.Rows
            v_artikl_id = mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow("ar_id_pk"))
            v_mi_id = mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow("ar_mjesto_izdavanja_fk"))

            If v_artikl_id = in_artikal_ID Then
                in_mi_ID = v_mi_id
                Exit For
            End If

        Next
        Return in_mi_ID
    End Function

    ''' <summary>
    ''' The ID arrives as a String. VB's implicit conversion then compares it numerically with the
    ''' Integer key, so a non-numeric string raises an InvalidCastException. No match returns an
    ''' empty string.
    ''' </summary>
    Public Function Get_MjestoIzdavanja_NAME_By_Artikal_ID(ByVal in_artikal_ID As String) As String
        Dim v_artikl_id As Integer
        Dim v_mi_NAME As String

        Dim in_mi_NAME As String = ""

        For Each CurrentRow As DataRow In DataTable_Artikli.Rows
            v_artikl_id = mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow("ar_id_pk"))
            ' The label is converted for every row scanned, not only for the matching one.
            v_mi_NAME = mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow("mi_oznaka"))

            If v_artikl_id = in_artikal_ID Then
                in_mi_NAME = v_mi_NAME
                Exit For
            End If

        Next
        Return in_mi_NAME
    End Function
End Class
