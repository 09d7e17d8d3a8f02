''' <summary>
''' Promjenjive postavke varijable
''' </summary>
<Serializable>
Public Class cls_settings_ext_sust_kartice_m2pay_main
    ''' <summary>
    ''' Until assigned, these public fields hold their type defaults: False for Booleans, 0 for
    ''' Integers and Nothing for Strings.
    ''' </summary>
    Public M2Pay_IsUsed As Boolean
    Public M2Pay_AutoNaplata As Boolean
    Public M2Pay_Placanje_ID As Integer
    Public M2Pay_Placanje_NAME As String

    Public M2Pay_API_KEY_CLOUD As String
    Public M2Pay_ISPIS_TRANSAKCIJE_KUPAC As Boolean
    Public M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC As Boolean

    ''' <summary>
    ''' Stored as an Integer rather than a Boolean, so the code that reads it decides what its
    ''' values mean.
    ''' </summary>
    Public M2Pay_KORISTENJE_NAPOJNICA As Integer

    Public M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1 As Integer

    Public M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2 As Integer

    Public M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3 As Integer

    Public M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4 As Integer

    Public M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5 As Integer

    Public M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE As Integer

    Public M2Pay_FOOTER_TEXT As String

    ''' <summary>
    ''' Stays Nothing until a table is assigned, so readers must check before use.
    ''' </summary>
    Public M2Pay_Uredaji_DataTable As DataTable

End Class

''' <summary>
''' Unlike the settings class above, this class is not marked Serializable.
''' </summary>
Public Class cls_settings_ext_sust_kartice_m2pay_item
    Public Tip_Uredaja As String
    Public SerijskiBroj As String
    Public Opis As String
End Class
