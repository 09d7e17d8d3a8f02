''' <summary>
''' Serializable payment-filter settings: an enabled flag, a payment id (-1 when unset), a name, and
''' start and end codes.
''' </summary>
<Serializable()>
Public Class cls_settings_filtrirani_artikli_placanje_zakljucak
    Public v_UKLJUCENO As Boolean = False
    Public v_Placanje_ID As Integer = -1
    Public v_Placanje_Name As String = ""
    Public v_Sifra_POCETNA As Integer = 0
    Public v_Sifra_ZAVRSNA As Integer = 0

    Public Sub New()

    End Sub

End Class
