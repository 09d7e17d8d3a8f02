''' <summary>
''' Recipes from the Excel sheet (cls_excel_sirovine_normativi): the article by name, the raw material
''' by name (made from the row when missing, its group and VAT resolved as the raw material import
''' does); a pair already in the database is skipped.
''' </summary>
Public Class frm_Unos_EXCEL_NORMATIVI
    Inherits frm_Unos_EXCEL_BASE

    Public Sub SetData(ByVal inObj As cls_excel_sirovine_normativi)
        Me.Text = "Unos normativa iz Excel-a"
        SetTable(inObj.DTable_NORMATIVI)
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Artikal As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_naziv"))
        Dim Sirovina As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("si_ime"))
        Dim ArtikalID As Integer = DBobj.DBase_Get_ARTIKAL_ID_FROM_NAME(Artikal)
        If ArtikalID = -1 Then Throw New Exception("Artikal " & Artikal & " ne postoji.")
        Dim SirovinaID As Integer = DBobj.DBase_Get_SIROVINA_ID_FROM_NAME(Sirovina)
        If SirovinaID = -1 Then
            inRow("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(GetOrInsert(mod_convert_data_DB_To_APP_Get_TEXT(inRow("si_grupa_NAME")),
                AddressOf DBobj.DBase_Get_GRUPA_SIROVINA_ID_FROM_NAME, Function(n) DBobj.DBase_Insert_GRUPA_SIROVINA(n, 0)))
            If inRow("si_pdv_postotak") IsNot DBNull.Value Then
                inRow("si_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(DBobj.DBase_Get_PDV_ID_FROM_POSTOTAK(CDbl(inRow("si_pdv_postotak"))))
            End If
            SirovinaID = DBobj.DBase_Insert_SIROVINE(inRow)
        End If
        inRow("ar_id_pk") = ArtikalID
        inRow("si_id_pk") = SirovinaID
        If DBobj.DBase_Get_NORMATIV_ID_FROM_ARTIKAL_AND_SIROVINA(ArtikalID, SirovinaID) <> -1 Then
            Return Artikal & " - " & Sirovina & " (već postoji)"
        End If
        DBobj.DBase_Insert_NORMATIV(ArtikalID, SirovinaID, mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("no_kolicina")))
        Return Artikal & " - " & Sirovina
    End Function

End Class
