''' <summary>
''' Raw materials from the Excel sheet (cls_excel_sirovine): group by name (made when missing), VAT by
''' percentage; a raw material whose name is already in the database is skipped.
''' </summary>
Public Class frm_Unos_EXCEL_SIROVINE
    Inherits frm_Unos_EXCEL_BASE

    Public Sub SetData(ByVal inObj As cls_excel_sirovine)
        Me.Text = "Unos sirovina iz Excel-a"
        SetTable(inObj.DTable_SIROVINE)
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Ime As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("si_ime"))
        If DBobj.DBase_Get_SIROVINA_ID_FROM_NAME(Ime) <> -1 Then Return Ime & " (već postoji)"
        inRow("si_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(GetOrInsert(mod_convert_data_DB_To_APP_Get_TEXT(inRow("si_grupa_name")),
            AddressOf DBobj.DBase_Get_GRUPA_SIROVINA_ID_FROM_NAME, Function(n) DBobj.DBase_Insert_GRUPA_SIROVINA(n, 0)))
        If inRow("si_pdv_POSTOTAK") IsNot DBNull.Value Then
            inRow("si_pdv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(DBobj.DBase_Get_PDV_ID_FROM_POSTOTAK(CDbl(inRow("si_pdv_POSTOTAK"))))
        End If
        inRow("si_id_pk") = DBobj.DBase_Insert_SIROVINE(inRow)
        Return Ime
    End Function

End Class
