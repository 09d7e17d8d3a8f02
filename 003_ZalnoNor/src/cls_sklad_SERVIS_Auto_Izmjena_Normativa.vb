''' <summary>
''' Rescales one raw material's consumption norms so that its computed stock matches a chosen stock.
''' Obj_Sirovina_Info_Full and ProdaniArtikli_DTable must be assigned before Set_NORMATIVI runs.
''' Set_NORMATIVI copies the norm rows for this material, attaches sold quantities and consumption,
''' and sums the material card into NABAVA, UTROSAK_OSIM_RACUNA and UTROSAK_RACUNI.
''' Set_STANJE_SKLADISTA_New then multiplies every norm by one factor derived from the desired
''' stock. Recalculate_NEW_STANJE_SKLADISTA_I_UTROSAK_SIROVINA recomputes the stock from the new
''' per-row consumption, and Is_DIRTY reports whether any consumption changed.
''' </summary>
Public Class cls_sklad_SERVIS_Auto_Izmjena_Normativa
    Public Obj_Sirovina_Info_Full As cls_sklad_REPORT_Sirovina_Info_Full
    Public Normativi_DTable As DataTable
    Public Normativi_DView As DataView

    Public ProdaniArtikli_DTable As DataTable

    Public var_Kolicina_NABAVA As Double = 0
    Public var_Kolicina_UTROSAK_OSIM_RACUNA As Double = 0
    Public var_Kolicina_UTROSAK_RACUNI As Double = 0

    Public var_STANJE_SKLADISTA_MAX As Double = 0

    Public Calc_Kolicina_UTROSAK_RACUNI As Double
    Public Calc_Kolicina_UTROSAK_RACUNI_FromNormativi As Double
    Public Calc_STANJE_SKLADISTA As Double

    Public Sub Set_NORMATIVI(inObj As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA)
        ' Clone copies only the schema, so the loop below imports just the rows whose SirovinaID
        ' matches this material. The four added columns hold the sold quantity and the old and new
        ' consumption.
        Normativi_DTable = inObj.ArtOdrSir_DTableForPrint.Clone
        Normativi_DTable.Columns.Add("prodana_kolicina", Type.GetType("System.Double"))
        Normativi_DTable.Columns.Add("utrosena_sirovina", Type.GetType("System.Double"))

        Normativi_DTable.Columns.Add("new_normativ", Type.GetType("System.Double"))
        Normativi_DTable.Columns.Add("new_utrosena_sirovina", Type.GetType("System.Double"))

        Dim var_Sirovina_ID As Integer
        Dim var_Artikal_ID As Integer

        For Each DRow As DataRow In inObj.ArtOdrSir_DTableForPrint.Rows
            var_Sirovina_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DRow("SirovinaID"))
            var_Artikal_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DRow("ArticleID"))

            If var_Sirovina_ID = Obj_Sirovina_Info_Full.SirovinaObj.ID Then
                Normativi_DTable.ImportRow(DRow)
            End If
        Next

        Dim var_no_kolicina As Double
        Dim var_prodana_kolicina As Double
        Dim var_utrosana_sirovina As Double


        For Each DRow As DataRow In Normativi_DTable.Rows
            var_Artikal_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DRow("ArticleID"))
            var_no_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("no_kolicina"))

            var_prodana_kolicina = Get_ProdanaKolicina_Za_Artikal_ID(var_Artikal_ID)
            ' For example, 12 units sold with a norm of 0.25 give a consumption of 3.
            var_utrosana_sirovina = var_prodana_kolicina * var_no_kolicina

            DRow("prodana_kolicina") = mod_public_ROUND_DOUBLE(var_prodana_kolicina, 4)
            DRow("utrosena_sirovina") = mod_public_ROUND_DOUBLE(var_utrosana_sirovina, 4)

            ' The new values start equal to the originals, so Is_DIRTY returns False until
            ' Set_STANJE_SKLADISTA_New changes them.
            DRow("new_normativ") = DRow("no_kolicina")
            DRow("new_utrosena_sirovina") = DRow("utrosena_sirovina")
        Next

        Normativi_DView = Normativi_DTable.DefaultView

        'Pronadi KOLICINA NABAVA/UTROSAK
        Dim var_RowTypeID As String
        Dim var_ID_Dokumenta As Integer
        Dim var_Datum_Dokumenta As Date
        Dim var_Doc_Kolicina As Double

        ' Card rows with RowTypeID 1 add to NABAVA; types 2, 3 and 4 add to UTROSAK_OSIM_RACUNA;
        ' type 5 adds to UTROSAK_RACUNI; any other type is ignored. The sums accumulate onto the
        ' current field values, which start at 0.
        For Each DRow As DataRow In Obj_Sirovina_Info_Full.DTable_KARTICA_SIROVINE_PERIOD.Rows
            var_RowTypeID = mod_convert_data_DB_To_APP_Get_INTEGER(DRow("RowTypeID"))
            var_ID_Dokumenta = mod_convert_data_DB_To_APP_Get_INTEGER(DRow("ID_Dokumenta"))
            var_Datum_Dokumenta = mod_convert_data_DB_To_APP_Get_DATE(DRow("Datum"))

            var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("Doc_Kolicina"))

            Select Case var_RowTypeID
                Case 4 'RECEPT
                    var_Kolicina_UTROSAK_OSIM_RACUNA += var_Doc_Kolicina
                Case 1 'NABAVA
                    var_Kolicina_NABAVA += var_Doc_Kolicina
                Case 3 'TREBOVANJE
                    var_Kolicina_UTROSAK_OSIM_RACUNA += var_Doc_Kolicina
                Case 2 'VARIJACIJA
                    var_Kolicina_UTROSAK_OSIM_RACUNA += var_Doc_Kolicina
                Case 5 'RACUN
                    var_Kolicina_UTROSAK_RACUNI += var_Doc_Kolicina
            End Select
        Next

        var_Kolicina_NABAVA = mod_public_ROUND_DOUBLE(var_Kolicina_NABAVA, 4)
        var_Kolicina_UTROSAK_OSIM_RACUNA = mod_public_ROUND_DOUBLE(var_Kolicina_UTROSAK_OSIM_RACUNA, 4)
        var_Kolicina_UTROSAK_RACUNI = mod_public_ROUND_DOUBLE(var_Kolicina_UTROSAK_RACUNI, 4)

        ' This is the stock that would remain if there had been no consumption from sales.
        var_STANJE_SKLADISTA_MAX = var_Kolicina_NABAVA - var_Kolicina_UTROSAK_OSIM_RACUNA

        Recalculate_NEW_STANJE_SKLADISTA_I_UTROSAK_SIROVINA()
    End Sub

    ''' <summary>
    ''' Adds up Kolicina over every sold-article row whose ar_id_pk matches, and returns 0 when
    ''' there is no match.
    ''' </summary>
    Private Function Get_ProdanaKolicina_Za_Artikal_ID(inArtikal_ID As Integer) As Double
        Dim RET_VAL As Double = 0

        Dim var_ar_id_pk As Integer

        For Each DRow As DataRow In ProdaniArtikli_DTable.Rows
            var_ar_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(DRow("ar_id_pk"))

            If var_ar_id_pk = inArtikal_ID Then
                RET_VAL += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("Kolicina"))
            End If
        Next

        RET_VAL = mod_public_ROUND_DOUBLE(RET_VAL, 4)

        Return RET_VAL
    End Function

    Public Sub Set_STANJE_SKLADISTA_New(in_novo_stanje_skladista As Double)
        ' This is the sales consumption needed to reach the target stock. For example, NABAVA 50,
        ' other consumption 10 and a target of 15 give 25. If the recorded UTROSAK_RACUNI is 20,
        ' the factor is 1.25, so a norm of 0.2 becomes 0.25.
        Calc_Kolicina_UTROSAK_RACUNI = mod_public_ROUND_DOUBLE(var_Kolicina_NABAVA - var_Kolicina_UTROSAK_OSIM_RACUNA - in_novo_stanje_skladista, 4)

        Dim varkoeficijent As Double
        varkoeficijent = Calc_Kolicina_UTROSAK_RACUNI / var_Kolicina_UTROSAK_RACUNI

        Dim var_no_kolicina As Double
        Dim var_prodana_kolicina As Double

        Dim var_kalkl_new_normativ As Double

        ' The loop runs over the view, so any RowFilter set on Normativi_DView limits which norms
        ' are rescaled.
        For Each DRow As DataRowView In Normativi_DView
            var_no_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("no_kolicina"))
            var_prodana_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("prodana_kolicina"))

            var_kalkl_new_normativ = mod_public_ROUND_DOUBLE(var_no_kolicina * varkoeficijent, 4)

            DRow("new_normativ") = var_kalkl_new_normativ
            DRow("new_utrosena_sirovina") = mod_public_ROUND_DOUBLE(var_kalkl_new_normativ * var_prodana_kolicina, 4)
        Next

        Recalculate_NEW_STANJE_SKLADISTA_I_UTROSAK_SIROVINA()
    End Sub

    Public Sub Recalculate_NEW_STANJE_SKLADISTA_I_UTROSAK_SIROVINA()
        ' The sum uses the per-row values already rounded to 4 decimals, so Calc_STANJE_SKLADISTA
        ' can differ slightly from the requested target.
        Calc_Kolicina_UTROSAK_RACUNI_FromNormativi = 0

        'ponovno kalkulirati "new_utrosena_sirovina" (ukupna nova vrijednost sumirana)

        For Each DRow As DataRowView In Normativi_DView
            Calc_Kolicina_UTROSAK_RACUNI_FromNormativi += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("new_utrosena_sirovina"))
        Next

        Calc_Kolicina_UTROSAK_RACUNI_FromNormativi = mod_public_ROUND_DOUBLE(Calc_Kolicina_UTROSAK_RACUNI_FromNormativi, 4)

        'trenutno stanje = KOLICINA_NABAVA - KOLICINA_UTROSAK_OSIM_RACUNA - novi_utrosak_sirovine (( Calc_Kolicina_UTROSAK_RACUNI_FromNormativi))
        Calc_STANJE_SKLADISTA = var_Kolicina_NABAVA - var_Kolicina_UTROSAK_OSIM_RACUNA - Calc_Kolicina_UTROSAK_RACUNI_FromNormativi
    End Sub

    ''' <summary>
    ''' Compares at 3 decimals so that 4-decimal rounding noise does not count as a change; the loop
    ''' stops at the first row that differs.
    ''' </summary>
    Public Function Is_DIRTY() As Boolean
        Dim RET_VAL As Boolean = False

        Dim var_old_utrosena_sirovina As Double
        Dim var_new_utrosena_sirovina As Double

        For Each DRow As DataRowView In Normativi_DView
            var_old_utrosena_sirovina = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("utrosena_sirovina")), 3)
            var_new_utrosena_sirovina = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("new_utrosena_sirovina")), 3)

            If var_old_utrosena_sirovina <> var_new_utrosena_sirovina Then
                RET_VAL = True
                Exit For
            End If
        Next

        Return RET_VAL
    End Function
End Class
