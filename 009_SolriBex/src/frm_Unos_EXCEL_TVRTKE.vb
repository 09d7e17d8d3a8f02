''' <summary>
''' Companies from the Excel sheet (cls_excel_tvrtke); a company whose name is already in the
''' database is skipped.
''' </summary>
Public Class frm_Unos_EXCEL_TVRTKE
    Inherits frm_Unos_EXCEL_BASE

    Public Sub SetData(ByVal inObj As cls_excel_tvrtke)
        Me.Text = "Unos tvrtki iz Excel-a"
        SetTable(inObj.DTable_TVRTKE)
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("tv_ime"))
        If DBobj.DBase_Get_TVRTKA_ID_FROM_NAME(Name) <> -1 Then Return Name & " (već postoji)"
        DBobj.DBase_Insert_TVRTKE_FROM_EXCEL(inRow)
        Return Name
    End Function

End Class
