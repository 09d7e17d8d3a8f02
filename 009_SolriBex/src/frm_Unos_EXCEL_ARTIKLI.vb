''' <summary>
''' Articles from the Excel sheet (cls_excel_advanced): article group, touch screen group and place
''' of issue by name (groups made when missing), VAT and consumption tax by percentage; an article
''' whose code is already in the database is skipped.
''' </summary>
Public Class frm_Unos_EXCEL_ARTIKLI
    Inherits frm_Unos_EXCEL_BASE

    Public Sub SetData(ByVal inObj As cls_excel_advanced)
        Me.Text = "Unos artikala iz Excel-a"
        SetTable(inObj.DTable_ARTIKLI)
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_naziv"))
        ' The article code is the duplicate key; a code already present is logged as existing
        ' before anything, not even a group, is created.
        If DBobj.DBase_Get_ARTIKAL_ID_FROM_SIFRA(CInt(mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_sifra")))) <> -1 Then
            Return Naziv & " (već postoji)"
        End If
        ' Kat, the row's category, is used only when a new article group has to be made; a group
        ' found by name keeps its own category.
        Dim Kat As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_kategorija_fk")))
        inRow("ar_grupa_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(GetOrInsert(mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_grupa_NAME")),
            AddressOf DBobj.DBase_Get_GRUPA_ARTIKALA_ID_FROM_NAME, Function(n) DBobj.DBase_Insert_GRUPA_ARTIKALA(n, Kat, 0)))
        inRow("ar_mjesto_izdavanja_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(GetOrInsert(mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_mjesto_izdavanja_NAME")),
            AddressOf DBobj.DBase_Get_MJESTO_IZDAVANJA_ID_FROM_NAME, Function(n) DBobj.DBase_Insert_MJESTA_IZDAVANJA(n, "")))
        ' A blank percentage leaves ar_pdv_fk as the sheet row had it; a percentage is only looked
        ' up, never inserted.
        If inRow("ar_pdv_POSTOTAK") IsNot DBNull.Value Then
            inRow("ar_pdv_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(DBobj.DBase_Get_PDV_ID_FROM_POSTOTAK(CDbl(inRow("ar_pdv_POSTOTAK"))))
        End If
        If inRow("ar_pnp_POSTOTAK") IsNot DBNull.Value Then
            inRow("ar_pnp_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(DBobj.DBase_Get_PNP_ID_FROM_POSTOTAK(CDbl(inRow("ar_pnp_POSTOTAK"))))
        End If
        ' The article is inserted before the touch screen step because the link needs its new ID,
        ' and ar_id_pk is written back into the grid row.
        Dim ArtikalID As Integer = DBobj.DBase_Insert_ARTIKLI(inRow)
        inRow("ar_id_pk") = ArtikalID
        Dim TouchID As Integer = GetOrInsert(mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_grupa_ts_NAME")),
            AddressOf DBobj.DBase_Get_GRUPA_TOUCH_ID_FROM_NAME, Function(n) DBobj.DBase_Insert_TOUCH_SCREEN_GRUPA(n, 0, 0))
        ' GetOrInsert gives -1 only for an empty touch group name, so an article without one gets
        ' no touch screen link.
        If TouchID <> -1 Then DBobj.DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(TouchID, ArtikalID, 0)
        Return Naziv
    End Function

End Class
