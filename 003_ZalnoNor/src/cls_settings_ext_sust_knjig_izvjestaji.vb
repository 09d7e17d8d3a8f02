''' <summary>
''' Holds one Boolean switch per report, each public field marking whether that report is included,
''' and counts how many switches are on. The class is marked Serializable so the whole set of
''' switches can be stored and restored through .NET serialization. A new instance starts with every
''' switch False, because the constructor sets nothing and Boolean fields default to False, so the
''' count is 0 until a caller turns switches on. The count reads each field by name, so a switch
''' added here must also be added to that method to be counted.
''' </summary>
<Serializable>
Public Class cls_settings_ext_sust_knjig_izvjestaji

    ''' <summary>
    ''' The constructor sets no field, so every switch stays False, and a public parameterless
    ''' constructor is what some .NET serializers need to rebuild an instance.
    ''' </summary>
    Public Sub New()

    End Sub

#Region "public props"

    ''' <summary>
    ''' These are plain public fields rather than properties, so callers assign them directly with
    ''' no validation or change notification.
    ''' </summary>
    Public UseReport_IZVJ_FIN_OSNOVNO As Boolean
    Public UseReport_IZVJ_FIN_KONOBARI As Boolean
    Public UseReport_IZVJ_FIN_KONOBARI_PLACANJA As Boolean
    Public UseReport_IZVJ_FIN_VRSTE_PLACANJA As Boolean
    Public UseReport_IZVJ_FIN_VRSTE_PLACANJA_POREZI As Boolean
    Public UseReport_IZVJ_FIN_GRUPAMA As Boolean
    Public UseReport_IZVJ_FIN_KATEG_ARTIKALA As Boolean
    Public UseReport_IZVJ_FIN_KASAMA As Boolean
    Public UseReport_IZVJ_FIN_SMJENE As Boolean
    Public UseReport_IZVJ_FIN_NAPOJNICE As Boolean
    Public UseReport_IZVJ_FIN_PROMET_I_NAPOJNICE As Boolean
    Public UseReport_IZVJ_POREZ_NA_POTROSNJU As Boolean
    Public UseReport_IZVJ_MAT_PRODANI_ARTIKLI As Boolean
    Public UseReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA As Boolean
    Public UseReport_IZVJ_MAT_UTROSAK_SIROVINE As Boolean
    Public UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA As Boolean
    Public UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA As Boolean
    Public UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA As Boolean
    Public UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA As Boolean
    Public UseReport_SKLAD_LISTA_PRIMKI As Boolean
    Public UseReport_SKLAD_LISTA_INVENTURA As Boolean
    Public UseReport_SKLAD_LISTA_OTPISA As Boolean
    Public UseReport_SKLAD_LISTA_IZDATNICA As Boolean
    Public UseReport_SKLAD_STANJE As Boolean
    Public UseReport_RACUNI_LISTA As Boolean
    Public UseReport_RACUNI_LISTA_SA_STAVKAMA As Boolean

#End Region

#Region "public methods"

    Public Function GetNumberOfIncludedReports() As Integer

        ' Starts at 0 and gains 1 for each True field, so the result ranges from 0 to 26.
        Dim _return As Integer = 0

        ' For example, with only UseReport_IZVJ_FIN_OSNOVNO and UseReport_RACUNI_LISTA set,
        ' exactly two of these checks add 1 and the method returns 2.
        If Me.UseReport_IZVJ_FIN_OSNOVNO Then _return += 1
        If Me.UseReport_IZVJ_FIN_KONOBARI Then _return += 1
        If Me.UseReport_IZVJ_FIN_KONOBARI_PLACANJA Then _return += 1
        If Me.UseReport_IZVJ_FIN_VRSTE_PLACANJA Then _return += 1
        If Me.UseReport_IZVJ_FIN_VRSTE_PLACANJA_POREZI Then _return += 1
        If Me.UseReport_IZVJ_FIN_GRUPAMA Then _return += 1
        If Me.UseReport_IZVJ_FIN_KATEG_ARTIKALA Then _return += 1
        If Me.UseReport_IZVJ_FIN_KASAMA Then _return += 1
        If Me.UseReport_IZVJ_FIN_SMJENE Then _return += 1
        If Me.UseReport_IZVJ_FIN_NAPOJNICE Then _return += 1
        If Me.UseReport_IZVJ_FIN_PROMET_I_NAPOJNICE Then _return += 1
        If Me.UseReport_IZVJ_POREZ_NA_POTROSNJU Then _return += 1
        If Me.UseReport_IZVJ_MAT_PRODANI_ARTIKLI Then _return += 1
        If Me.UseReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA Then _return += 1
        If Me.UseReport_IZVJ_MAT_UTROSAK_SIROVINE Then _return += 1
        If Me.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA Then _return += 1
        If Me.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA Then _return += 1
        If Me.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA Then _return += 1
        If Me.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA Then _return += 1
        If Me.UseReport_SKLAD_LISTA_PRIMKI Then _return += 1
        If Me.UseReport_SKLAD_LISTA_INVENTURA Then _return += 1
        If Me.UseReport_SKLAD_LISTA_OTPISA Then _return += 1
        If Me.UseReport_SKLAD_LISTA_IZDATNICA Then _return += 1
        If Me.UseReport_SKLAD_STANJE Then _return += 1
        If Me.UseReport_RACUNI_LISTA Then _return += 1
        If Me.UseReport_RACUNI_LISTA_SA_STAVKAMA Then _return += 1

        ' Only the number is returned, not which reports are on, so a caller needing the chosen
        ' set must read the fields.
        Return _return

    End Function

#End Region

End Class
