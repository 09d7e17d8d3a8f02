Imports System.Data.SqlClient

<Serializable()>
Public Class cls_settings_rad_konzumacije

    Public varConfig_ZAKLJUCAK_GLAVNI_BOTUN As Boolean 'True - Dozvoljen zakljucak preko botuna UI // False - Zakljucavanje bez botuna, automatski

    Public varConfig_INFO_LOGIN_EKRAN As Boolean 'DEFAULTNO FALSE
    Public varConfig_NAPLATA_KONZUMACIJE_PERIOD As Boolean 'True = naplata jednog perioda / False - svi periodi zajedno

    Public Sub New()
    End Sub



End Class
