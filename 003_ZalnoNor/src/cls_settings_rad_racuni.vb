Imports System.Data.SqlClient

''' <summary>
''' Serializable lets runtime serialization write and restore every public option field below.
''' </summary>
<Serializable()>
Public Class cls_settings_rad_racuni

    Public varConfig_ODABIR_POPUSTNIH_CIJENA As Boolean

    Public varConfig_OBAVEZAN_ODABIR_PLACANJA As Boolean

    Public varConfig_DECIMALNA_KOLICINA_ARTIKLA As Boolean

    Public varConfig_NEGATIVNA_KOLICINA_ARTIKLA As Boolean

    ''' <summary>
    ''' These two options are Integers, not Booleans, so each can hold more than the two states the
    ''' other options allow.
    ''' </summary>
    Public varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA As Integer
    Public varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA As Integer

    Public varConfig_OSTATAK_CALCULATOR As Boolean

    Public varConfig_POVRATAK_OPTION As Boolean

    Public varConfig_FISKALIZACIJA_SAVE_XML As Boolean

    Public varConfig_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA As Boolean

    Public Sub New()
    End Sub

End Class
