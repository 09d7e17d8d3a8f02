''' <summary>
''' A Serializable settings holder with three Boolean flags and five string fields, one of them a
''' host name. It carries data only.
''' </summary>
<Serializable>
Public Class cls_settings_fiskalizacija

    Public v_UseFiskalizacija As Boolean
    Public v_HostName As String
    Public v_PoslProstor As String
    Public v_NapUredaj As String
    Public v_Slijednost As String
    Public v_U_Sustavu_PDV As Boolean
    Public v_Placanje_Po_Naknadi As Boolean
    Public v_Text_Porezne_Obveze As String


End Class
