''' <summary>
''' Holds three tables linking articles and notes, with counts per side.
''' </summary>
Public Class cls_osn_ARTIKLI_NAPOMENE

#Region "-Library-"

    Public DTable_ARTIKLI_With_Napomene_Count As DataTable
    Public DTable_NAPOMENE_With_Artikli_Count As DataTable

    Public DTable_NAPOMENE_ARTIKLI As DataTable

#End Region

End Class
