' Two plain holders pair export data with its XML text: one for an articles DataTable, one for a
' detailed receipts list.
Imports System.Data.SqlClient
Imports System.Data.EntityClient

Public Class cls_ext_export_artikli
#Region "CLS Vars"
    Public var_DTable_Artikli As DataTable
    Public var_XML_Artikli As String
#End Region
End Class


Public Class cls_ext_export_racuni
#Region "CLS Vars"
    Public var_RacuniObj As cls_preg_Racuni_DETALJNA_List
    Public var_Racuni_XML As String
#End Region
End Class
