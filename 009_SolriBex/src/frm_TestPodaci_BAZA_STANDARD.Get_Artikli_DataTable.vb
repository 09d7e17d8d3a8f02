Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The test articles: one for every article SIMU_ID that the touch screen groups and the note
    ''' links name, so each of their GetArtikalID_By_SIMU_ID look-ups finds its article. An article
    ''' is named after its first touch screen group and numbered within it; code (ar_sifra) runs
    ''' 1, 2, 3... in SIMU_ID order; the article group and VAT group are SIMU_IDs of the tables
    ''' filled before (the group cycles with the touch screen group, VAT is the last of type 1);
    ''' the price is 2.00 to 21.00 in steps of 1.00 by SIMU_ID.
    ''' </summary>
    Public Function Get_Artikli_DataTable() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("SIMU_ID", GetType(Integer))
        dt.Columns.Add("ar_id_pk", GetType(Integer))
        dt.Columns.Add("ar_type", GetType(Integer))
        dt.Columns.Add("ar_sifra", GetType(Integer))
        dt.Columns.Add("ar_kpd_sifra", GetType(String))
        dt.Columns.Add("ar_naziv", GetType(String))
        dt.Columns.Add("ar_jmj", GetType(String))
        dt.Columns.Add("ar_cijena", GetType(Double))
        dt.Columns.Add("ar_cijena_popust", GetType(Double))
        dt.Columns.Add("ar_cijena_popust_2", GetType(Double))
        dt.Columns.Add("ar_cijena_popust_3", GetType(Double))
        dt.Columns.Add("ar_kategorija_fk", GetType(Integer))
        dt.Columns.Add("ar_grupa_fk", GetType(Integer))
        dt.Columns.Add("ar_pdv_fk", GetType(Integer))
        dt.Columns.Add("ar_pnp_fk", GetType(Integer))
        dt.Columns.Add("ar_mjesto_izdavanja_fk", GetType(Integer))
        dt.Columns.Add("ar_grupa_pica_fk", GetType(Integer))
        dt.Columns.Add("ar_description", GetType(String))
        dt.Columns.Add("ar_barcode", GetType(String))
        dt.Columns.Add("ar_color_index", GetType(Integer))
        dt.Columns.Add("ar_size_index", GetType(Integer))
        dt.Columns.Add("ar_index", GetType(Integer))

        ' article SIMU_ID -> its first touch screen group SIMU_ID (0 for an article only a note names)
        Dim ArtikalGrupa As New SortedDictionary(Of Integer, Integer)
        For Each r As DataRow In Get_Grupe_TouchScreen_Artikli_DataTable().Rows
            If Not ArtikalGrupa.ContainsKey(CInt(r("ar_id_pk"))) Then ArtikalGrupa.Add(CInt(r("ar_id_pk")), CInt(r("gt_id_pk")))
        Next
        For Each r As DataRow In Get_Napomene_Artikli_DataTable().Rows
            If Not ArtikalGrupa.ContainsKey(CInt(r("artikal_id"))) Then ArtikalGrupa.Add(CInt(r("artikal_id")), 0)
        Next

        Dim PdvSimuID As Integer = -1
        For Each r As DataRow In Dtable_GRUPE_PDV.Rows
            If CInt(r("gpdv_type")) = 1 Then PdvSimuID = CInt(r("SIMU_ID"))
        Next

        Dim GrupaIndex As New Dictionary(Of Integer, Integer)   ' touch group -> articles so far
        Dim Sifra As Integer = 0
        For Each pair As KeyValuePair(Of Integer, Integer) In ArtikalGrupa
            Sifra += 1
            Dim GrupaName As String = "ARTIKAL"
            Dim GrupaPos As Integer = 0
            For i As Integer = 0 To Dtable_GRUPE_TOUCH_SCREEN.Rows.Count - 1
                If CInt(Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("SIMU_ID")) = pair.Value Then
                    GrupaName = CStr(Dtable_GRUPE_TOUCH_SCREEN.Rows(i)("gt_name"))
                    GrupaPos = i
                End If
            Next
            If GrupaIndex.ContainsKey(pair.Value) Then GrupaIndex(pair.Value) += 1 Else GrupaIndex.Add(pair.Value, 1)
            Dim ArtGrupaSimuID As Integer = CInt(Dtable_GRUPE_ARTIKALA.Rows(GrupaPos Mod Dtable_GRUPE_ARTIKALA.Rows.Count)("SIMU_ID"))
            Dim Cijena As Double = 2 + (pair.Key Mod 20)
            dt.Rows.Add(pair.Key, -1, 0, Sifra, DBNull.Value, GrupaName & " " & GrupaIndex(pair.Value), "kom", _
                        Cijena, DBNull.Value, DBNull.Value, DBNull.Value, 1, ArtGrupaSimuID, PdvSimuID, DBNull.Value, _
                        DBNull.Value, DBNull.Value, "", "", 0, 0, Sifra)
        Next
        Return dt
    End Function

End Class
