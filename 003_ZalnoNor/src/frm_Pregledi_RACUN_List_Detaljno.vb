' Holds this partial form class's shared state: a public cls_preg_Racuni_DETALJNA_List object, a
' private DataViewManager and a view index.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Newtonsoft.Json

Partial Public Class frm_Pregledi_RACUN_List_Detaljno


#Region "VARIABLES"

    Public var_CurrentObj As cls_preg_Racuni_DETALJNA_List
    Private CurrentDataViewManager As DataViewManager
    Private enum_RacuniListView As mod_CONSTANTS.Enum_Racuni_View_Index


#End Region


End Class
