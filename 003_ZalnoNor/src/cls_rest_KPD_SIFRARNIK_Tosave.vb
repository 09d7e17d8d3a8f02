''' <summary>
''' Groups eight public DataTable fields in one serializable object, so .NET serialization can save
''' or load all the tables together.
''' </summary>
<Serializable()> _
Public Class cls_rest_KPD_SIFRARNIK_Tosave

    ''' <summary>
    ''' Each field starts as Nothing, so callers must assign tables before reading them.
    ''' </summary>
    Public RAW_DATATABLE As System.Data.DataTable
    Public FULL_DATATABLE As System.Data.DataTable
    Public var_A_DataTable As System.Data.DataTable
    Public var_00_DataTable As System.Data.DataTable
    Public var_00x0_DataTable As System.Data.DataTable
    Public var_00x00_DataTable As System.Data.DataTable
    Public var_00x00x0_DataTable As System.Data.DataTable
    Public var_00x00x00_DataTable As System.Data.DataTable
    '-------------------------

End Class
