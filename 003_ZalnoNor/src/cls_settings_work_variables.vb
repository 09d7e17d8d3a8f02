''' <summary>
''' Serializable pair of one Boolean and one Date; both start at default values, False and
''' Date.MinValue.
''' </summary>
<Serializable()> Public Class cls_settings_work_variables
    Public var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA As Boolean
    Public var_Work_LAST_CSV_ARCHIVE As Date
End Class
