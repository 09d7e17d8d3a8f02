''' <summary>
''' Suppliers from the Excel sheet (cls_excel_dobavljaci); a supplier whose name is already in the
''' database is skipped.
''' </summary>
Public Class frm_Unos_EXCEL_DOBAVLJACI
    Inherits frm_Unos_EXCEL_BASE

    Public Sub SetData(ByVal inObj As cls_excel_dobavljaci)
        Me.Text = "Unos dobavljača iz Excel-a"
        SetTable(inObj.DTable_DOBAVLJACI)
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("do_name"))
        If DBobj.DBase_Get_DOBAVLJAC_ID_FROM_NAME(Name) <> -1 Then Return Name & " (već postoji)"
        DBobj.DBase_Insert_DOBAVLJACI_FROM_EXCEL(inRow)
        Return Name
    End Function

End Class
