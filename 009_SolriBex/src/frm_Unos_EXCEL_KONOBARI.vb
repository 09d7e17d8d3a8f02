''' <summary>
''' Waiters from the Excel sheet (cls_excel_konobari); a waiter whose OIB is already in the database
''' is skipped.
''' </summary>
Public Class frm_Unos_EXCEL_KONOBARI
    Inherits frm_Unos_EXCEL_BASE

    Public Sub SetData(ByVal inObj As cls_excel_konobari)
        Me.Text = "Unos konobara iz Excel-a"
        SetTable(inObj.DTable_KONOBARI)
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("kn_name"))
        Dim OIB As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow("kn_oib"))
        If OIB <> "" AndAlso DBobj.DBase_Get_KONOBAR_ID_FROM_OIB(OIB) <> -1 Then Return Name & " (već postoji)"
        inRow("kn_id_pk") = DBobj.DBase_Insert_KONOBAR(inRow)
        Return Name
    End Function

End Class
