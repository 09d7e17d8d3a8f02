''' <summary>
''' Two serializable, field-only holders: one keeps a text description for each discount level, the
''' other keeps settings that pair cases with a discount-level index and, for some cases, a
''' whole-number percentage.
''' </summary>
<Serializable()> _
Public Class cls_settings_nivo_cijena_nazivi

    ''' <summary>
    ''' There is one description for each of the three discount levels.
    ''' </summary>
    Public Nivo_POPUST_1_Description As String
    Public Nivo_POPUST_2_Description As String
    Public Nivo_POPUST_3_Description As String

End Class

<Serializable()> _
Public Class cls_settings_nivo_cijena_postavke

    Public varConfig_REPREZENTACIJA_OBAVEZAN_ODABIR_OSOBE As Boolean
    ''' <summary>
    ''' A percentage field sits only beside the REPREZENTACIJA index and the three
    ''' SPECIFICNO_PLACANJE indexes, not beside the OSOBA or AKCIJA fields.
    ''' </summary>
    Public varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX As Integer
    ''' <summary>
    ''' Percentages are Integers, so a fractional percentage cannot be stored.
    ''' </summary>
    Public varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK As Integer
    Public varConfig_RACUN_OSOBA_POPUST_INDEX As Integer
    Public varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX As Integer
    Public varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 As Integer
    Public varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI As Integer
    '
    Public varConfig_SPECIFICNO_PLACANJE_ID As Integer
    Public varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX As Integer
    Public varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK As Integer
    ''' <summary>
    ''' The second and third payment slots repeat the first slot's ID, index and percentage triple,
    ''' and any Integer left unset reads as 0.
    ''' </summary>
    Public varConfig_SPECIFICNO_PLACANJE_ID_2 As Integer
    Public varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2 As Integer
    Public varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2 As Integer
    Public varConfig_SPECIFICNO_PLACANJE_ID_3 As Integer
    Public varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3 As Integer
    Public varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3 As Integer

End Class
