''' <summary>
''' Holds what one raw-material stock-take list works on: the stock-take entry, the full
''' raw-material list and the table used for input.
''' </summary>
Public Class cls_sklad_INVENTURA_LISTA_SIROVINA_Param

    Public Var_sklad_INVENTURA_Item As cls_sklad_INVENTURA_Item
    Public Var_SIROVINE_List_Full As cls_osn_SIROVINA_List
    Public Var_SIROVINE_DataTable_Za_Unos As DataTable

    'trenutni sort za dohvat i iteme
    Public sel_SirKategorija_NAME As String 'OBAVEZNO JE POPUNITI ZA DOHVAT !!!!!!!!!!!!!
    Public sel_SirKategorija_ID As Integer 'OBAVEZNO JE POPUNITI ZA DOHVAT !!!!!!!!!!!!!

End Class
