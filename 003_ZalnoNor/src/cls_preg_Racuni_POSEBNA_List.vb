''' <summary>
''' Class to hold all Racuni data
''' </summary>
''' <remarks></remarks>
Public Class cls_preg_Racuni_POSEBNA_List

  ''' <summary>
  ''' The query holder is created with the list, so it is never Nothing after construction.
  ''' </summary>
  Public var_QueryDetails As New cls_preg_Racuni_POSEBNA_Query

  Public ListaRacuna_DTable As DataTable
  Public ListaRacuna_DView As DataView
  Public TOT_Total As Double = 0
  Public SortBy_Index As Integer
  Public SortBy_Description As String

  Public Sub New()

  End Sub

End Class
