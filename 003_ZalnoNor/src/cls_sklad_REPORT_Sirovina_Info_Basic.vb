''' <summary>
''' Holds one Sirovina's quantities over a date range and works out its stock level. SetData reads
''' one total from each of five result tables and then computes v_STANJE_SKLADISTA from them.
''' </summary>
Public Class cls_sklad_REPORT_Sirovina_Info_Basic

    Public DateStart As DateTime
    Public DateEnd As DateTime
    'info o sirovini
    Public Sirovina_ID As Integer
    Public Sirovina_Name As String
    '___________
    Public v_Kolicina_PRIMKE As Double
    Public v_Kolicina_IZDATNICE As Double
    Public v_Kolicina_OTPISI As Double
    Public v_Kolicina_INVENTURE As Double
    Public v_Kolicina_UTROSAK As Double
    'STANJE SKLADISTA
    Public v_STANJE_SKLADISTA As Double

    ''' <summary>
    ''' Needs at least five tables in the fixed order PRIMKE, IZDATNICE, OTPISI, UTROSAK, INVENTURA
    ''' and reads only the first row of each; an empty table leaves that quantity unchanged, which
    ''' is 0 on a new object.
    ''' </summary>
    Public Sub SetData(in_ResultDSet As DataSet)
        'PRIMKE  0
        If in_ResultDSet.Tables(0).Rows.Count <> 0 Then
            Me.v_Kolicina_PRIMKE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(0).Rows(0).Item("PrimkeKolicina"))
        End If
        'IZDATNICE 1
        If in_ResultDSet.Tables(1).Rows.Count <> 0 Then
            Me.v_Kolicina_IZDATNICE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(1).Rows(0).Item("IzdatniceKolicina"))
        End If
        'OTPISI 2
        If in_ResultDSet.Tables(2).Rows.Count <> 0 Then
            Me.v_Kolicina_OTPISI = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(2).Rows(0).Item("OtpisiKolicina"))
        End If
        'UTROSAK 3
        If in_ResultDSet.Tables(3).Rows.Count <> 0 Then
            Me.v_Kolicina_UTROSAK = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(3).Rows(0).Item("UtrosakKolicina"))
        End If
        'INVENTURA 4
        If in_ResultDSet.Tables(4).Rows.Count <> 0 Then
            Me.v_Kolicina_INVENTURE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(4).Rows(0).Item("InventuraKolicina"))
        End If
        'ON HAND
        Me.v_STANJE_SKLADISTA = mod_public_ROUND_DOUBLE(v_Kolicina_PRIMKE + v_Kolicina_INVENTURE - v_Kolicina_IZDATNICE - v_Kolicina_OTPISI - v_Kolicina_UTROSAK, 4)
    End Sub

End Class
