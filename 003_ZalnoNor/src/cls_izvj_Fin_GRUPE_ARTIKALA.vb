''' <summary>
''' Gathers per-article-group report data for a selected day or period in public fields that outside
''' code fills, then tidies it and sums its taxes. CheckForEmpty_ArticleGroup relabels empty group
''' names in the turnover table. Fill_RekapitulacijaPoreza_Ukupno walks the raw tax table and passes
''' each row's PDV and PNP parts to AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno, which merges
''' them into the totals table the constructor builds. The raw tables must be assigned before these
''' methods run, and the totals table is never emptied, so each further fill adds onto earlier sums.
''' Each method logs and swallows its own exceptions, and any partial changes stay in place.
''' </summary>
Public Class cls_izvj_Fin_GRUPE_ARTIKALA

    Public enum_PeriodType As Enum_Period_Type
    Public SelectedDay As Date               '- datum kojeg prikazujemo
    Public SelectedDay_Start As Date         '- datum od kojega prikazujemo
    Public SelectedDay_End As Date           '- datum do kojeg prikazujemo

    Public RekapitulacijaPoreza_PoGrupamaArtikala_DTable As DataTable

    ''' <summary>
    ''' Must be assigned before Fill_RekapitulacijaPoreza_Ukupno runs, and it must hold the columns
    ''' that method reads: rs_gpdv_id_fk, rs_gpnp_id_fk, gpdv_name, gpnp_name, gpdv_postotak,
    ''' gpnp_postotak, PDV, PNP, OSNOVICA and TOTAL.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable               '- tablica porez prije determiniranja koje su stope (to ce determinirati podataka_strukturirani)
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable        '- tablica objedinjenih poreza (stope)
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView           '- view za objedinjenu tablicu poreza (sortiran i spreman za ispis u gridu)

    ''' <summary>
    ''' Filled from outside; CheckForEmpty_ArticleGroup edits its GRUPA_ARTIKALA column in place.
    ''' </summary>
    Public Promet_Po_GRUPAMA_ARTIKALA_DTable As DataTable

    Public tot_TOTAL As Double                  '- ukupno s porezom
    Public tot_OSNOVICA As Double               '- ukupna osnovica
    Public tot_PDV As Double                    '- ukupni PDV
    Public tot_PNP As Double                    '- ukupni PNP

    Public DnevniPolog As Double            '- dnevni polog (suma svih polozenih pologa zaposlenika)
    Public UkupnoUKasi As Double            '- ukupno u kasi ima dosad (nakon posljednjeg pologa, pa nadolje) 

    Public UkupanBrojRacuna As Integer = 0

    Public PocetniRacun As Integer = 0              ' Prvi dnevni broj racuna
    Public PocetniRacunFull As String               ' Puni cironi prvog racuna
    Public ZavrsniRacun As Integer = 0              ' Zadnji dnevni broj racuna
    Public ZavrsniRacunFull As String               ' Puni cironi zadnjeg racuna

    Public CurGrafDisplayType As Enum_ChartType             '- 0 = graf nije napravljen do kraja, 1 = prikazivanje dnevnog prometa, 2 = prikazivanje rekapitulacije poreza

    Public Sub New()
        Try
            ' The column order set here is the positional order that Rows.Add uses in
            ' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno, so inserting or reordering a
            ' column would put values into the wrong fields.
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))
        Catch ex As Exception
            mod_log_ErrorFileWrite("96204000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "             COMBINING FUNCTIONS              "

    Public Sub CheckForEmpty_ArticleGroup()
        Try
            Dim i As Integer

            ' If the table is Nothing, this line throws and the error is logged, so nothing
            ' changes; an empty table simply skips the loop.
            Dim CNT As Integer = Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows.Count

            For i = 0 To CNT - 1
                ' The converted text is compared, not the raw cell, so any value the converter
                ' turns into an empty string gets the label "BEZ GRUPE", and rows that already
                ' have text stay as they are.
                If "" = mod_convert_data_DB_To_APP_Get_TEXT(Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows(i).Item("GRUPA_ARTIKALA")) Then
                    Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows(i).Item("GRUPA_ARTIKALA") = "BEZ GRUPE"
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("96204001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each raw row's rates and amounts go through mod_public_ROUND_DOUBLE with 2 before merging.
    ''' Example: rows (PDV id 1, rate 25, base 100, PDV 25) and (PDV id 1, rate 25, base 40, PDV 10)
    ''' end as one totals row with osnovica 140 and porez 35.
    ''' </summary>
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()
        Try
            Dim i As Integer
            Dim cnt_RekapPor As Integer = RekapitulacijaPoreza_DTable.Rows.Count
            Dim PDV_ID As String
            Dim PNP_ID As String
            Dim gpdv_name As String
            Dim gpnp_name As String
            Dim Stopa_PDV As Double
            Dim stopa_PNP As Double
            Dim PDV As Double
            Dim PNP As Double
            Dim Osnovica As Double
            Dim Total As Double

            '0001 - ukupaj ukupne vrijednosti po datom porezu 
            For i = 0 To cnt_RekapPor - 1
                PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i).Item("rs_gpnp_id_fk"))
                gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))
                Stopa_PDV = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_postotak")), 2)
                stopa_PNP = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_postotak")), 2)
                PDV = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PDV")), 2)
                PNP = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("PNP")), 2)
                Osnovica = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA")), 2)
                Total = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL")), 2)

                ' An id of -1 skips that tax for the row. The same Osnovica goes to both calls, so
                ' a row carrying both taxes adds its base to two totals rows.
                If Not PDV_ID = -1 Then AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PDV_ID, gpdv_name, Stopa_PDV, Osnovica, PDV)
                If Not PNP_ID = -1 Then AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(PNP_ID, gpnp_name, stopa_PNP, Osnovica, PNP)
            Next

            ' Exposes the table's default view without setting any sort or filter here, so the
            ' grid sees rows in the order they were added.
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView

        Catch ex As Exception
            mod_log_ErrorFileWrite("96204002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Merges one tax amount into the totals table. A row matches only when ID, name and rate are
    ''' all equal, so the same ID with a different rate or name gets its own row. Rates are compared
    ''' as exact Doubles, and the caller passes them already rounded.
    ''' </summary>
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        Try
            Dim i As Integer
            Dim cnt As Integer = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
            Dim iID As Integer
            Dim deOsnovica As Double
            Dim curName As String
            Dim curPostotak As Double
            Dim curPorez As Double
            Dim pronaden As Boolean = 0

            ' The loop does not stop at a match, so every matching row would be increased. Because
            ' a new row is added only when none match, rows added through this method never
            ' duplicate a key.
            For i = 0 To cnt - 1
                iID = mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("ID"))
                curName = mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("name"))
                curPostotak = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("postotak"))
                deOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica"))
                curPorez = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez"))

                If iID = PorezID And PorezName = curName And Postotak = curPostotak Then
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica")) + Osnovica
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez") = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez")) + Porez
                    pronaden = 1
                End If
            Next

            If pronaden = 0 Then    '- ako nije pronadjen postojeci - dodaj ga u tablicu
                ' Values are placed by position in the constructor's column order. The ID and name
                ' go through the APP-to-DB converters, while the rate and amounts are stored as
                ' passed.
                RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("96204003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'COMBINING FUNCTIONS

End Class
