''' <summary>
''' Turns the first table of a spreadsheet-style DataSet with fixed Croatian column headers into a
''' DataTable shaped for articles, with one output row for each input row whose price is not -1. The
''' constructor reads each cell through mod_convert_data and trims the text values. It maps the TIP,
''' KATEG and GRUPA PICA texts to numeric codes, using GetKategorijaID and GetGrupaPicaID for the
''' last two. It then adds the values by position to the table from Get_Artikli_Empty_DataTable.
''' Foreign-key columns other than category and drink group are left DBNull while the matching names
''' are carried along. Any failure aborts the whole import with a "Greška 1" exception.
''' </summary>
Public Class cls_excel_advanced

    Dim curSifraIndex As Integer = 1

    ''' <summary>
    ''' Holds the caller's table object itself; its headers must include every column name the
    ''' constructor reads.
    ''' </summary>
    Public DTable_RAW_ARTIKLI As DataTable
    ''' <summary>
    ''' Filled only by the constructor; its column order is fixed by Get_Artikli_Empty_DataTable.
    ''' </summary>
    Public DTable_ARTIKLI As DataTable

    Public Sub New(ByVal InDSet_ARTIKLI As DataSet)


        Try


            DTable_RAW_ARTIKLI = InDSet_ARTIKLI.Tables(0)

            Dim Count_table1 As Integer = Me.DTable_RAW_ARTIKLI.Rows.Count


            Dim curPdv_POSTOTAK As Double = 0
            Dim curPnp_POSTOTAK As Double = 0

            Dim curGrupaArtikala As String = ""
            Dim curTS_GrupaNAme As String = ""
            Dim curGrupaTS As String = ""
            Dim curLokIsporuke As String = ""

            Dim cur_ar_sifra As Integer = 0

            Dim curSifraKPD As String = ""
            Dim curNazivArtikla As String = ""

            Dim cur_ar_cijena As Double = 0
            Dim cur_ar_cijena_popust_1 As Double = 0
            Dim cur_ar_cijena_popust_2 As Double = 0

            Dim curJmjName As String = ""

            Dim curKategorijaName As String = ""
            Dim curGrupaPicaName As String = ""

            Dim curBoja As Integer = 0
            Dim curVelicina As Integer = 0
            Dim curBarkod As String = ""

            Dim curKatID As Integer
            Dim curGrupaPica As Integer

            Dim curOpisArtikla As String = ""

            Dim curTip As String = ""
            Dim curTip_ID As Integer = 0

            ' Built before the loop so rows can be added by position; an empty source table leaves
            ' it with columns and no rows.
            DTable_ARTIKLI = Me.Get_Artikli_Empty_DataTable


            For i As Integer = 0 To Count_table1 - 1 Step 1


                ' A missing header makes Item throw ArgumentException, which the outer Catch turns
                ' into the Greška 1 error, so every header read below must exist in the source.
                cur_ar_sifra = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("SIFRA")))

                curSifraKPD = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("KPD"))

                curNazivArtikla = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("NAZIV ARTIKLA"))

                cur_ar_cijena = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("CIJENA")))
                cur_ar_cijena_popust_1 = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("CIJENA POPUST 1")))
                cur_ar_cijena_popust_2 = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("CIJENA POPUST 2")))


                curJmjName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("JMJ"))

                curKategorijaName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("KATEG"))
                curGrupaPicaName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("GRUPA PICA"))

                curPdv_POSTOTAK = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("PDV (%)")))
                curPnp_POSTOTAK = CDbl(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("PNP (%)")))

                curGrupaArtikala = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("GRUPA ARTIKALA"))
                curGrupaTS = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("TSCR GRUPA"))
                curLokIsporuke = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("LOK ISPORUKE"))

                curBoja = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("BOJA 1-24")))
                curVelicina = CInt(mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_RAW_ARTIKLI.Rows(i).Item("VEL 1-3")))
                curBarkod = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("BARKOD"))
                curOpisArtikla = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("OPIS ARTIKLA"))

                curTip = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DTable_RAW_ARTIKLI.Rows(i).Item("TIP"))

                ' Trimming comes before the lookups, so " PIVO " still matches, but the category
                ' and drink group comparisons remain case-sensitive.
                curNazivArtikla = curNazivArtikla.Trim
                curJmjName = curJmjName.Trim

                curKategorijaName = curKategorijaName.Trim
                curGrupaPicaName = curGrupaPicaName.Trim
                curGrupaArtikala = curGrupaArtikala.Trim
                curGrupaTS = curGrupaTS.Trim
                curLokIsporuke = curLokIsporuke.Trim

                curBarkod = curBarkod.Trim

                curOpisArtikla = curOpisArtikla.Trim
                curTip = curTip.Trim

                ' Only TIP equal to USLUGA in any letter case gives type 1; a blank or any other
                ' text gives 0.
                If curTip.ToUpper = "USLUGA" Then
                    curTip_ID = 1
                Else
                    curTip_ID = 0
                End If


                ' An unknown category falls back to 4 while an unknown drink group gives -1; both
                ' are stored as returned.
                curKatID = Me.GetKategorijaID(curKategorijaName)
                curGrupaPica = Me.GetGrupaPicaID(curGrupaPicaName)

                ' Rows whose converted price equals -1 are dropped, but all their other cells have
                ' already been read and converted, so a failing cell in such a row still aborts
                ' the import.
                If cur_ar_cijena <> -1 Then

                    ' Values are matched to the 28 columns of Get_Artikli_Empty_DataTable purely
                    ' by position. The order is: DBNull for ar_id_pk, then code, KPD, type, name,
                    ' unit, the base price and two discount prices. Next come DBNull for the third
                    ' discount price and the category code. Then DBNull/name pairs for the article
                    ' group and TS group, DBNull/percent pairs for PDV and PNP, and a DBNull/name
                    ' pair for the delivery location. Last come drink group, description, True for
                    ' active, barcode, colour, size and a constant 1 for ar_index.
                    Me.DTable_ARTIKLI.Rows.Add(DBNull.Value, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(cur_ar_sifra),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curSifraKPD),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curTip_ID),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curNazivArtikla),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curJmjName),
                                             cur_ar_cijena,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(cur_ar_cijena_popust_1),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(cur_ar_cijena_popust_2),
                                             DBNull.Value,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curKatID),
                                             DBNull.Value,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curGrupaArtikala),
                                             DBNull.Value,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curGrupaTS),
                                             DBNull.Value,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curPdv_POSTOTAK),
                                             DBNull.Value,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curPnp_POSTOTAK),
                                             DBNull.Value,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curLokIsporuke),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curGrupaPica),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curOpisArtikla), True,
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(curBarkod),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curBoja),
                                             mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(curVelicina),
                                             1)

                End If


            Next


        Catch ex As Exception
            ' The original exception is not attached as the cause, so only its message survives
            ' and the failing row is not reported.
            Throw New Exception("Greška 1: " & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' This column order is the contract for the positional Rows.Add in the constructor; inserting
    ''' or moving a column shifts every later value into the wrong column.
    ''' </summary>
    Public Function Get_Artikli_Empty_DataTable() As DataTable
        Dim TempTable As New DataTable

        TempTable.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_kpd_sifra", Type.GetType("System.String"))

        TempTable.Columns.Add("ar_type", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
        TempTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
        TempTable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
        TempTable.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
        TempTable.Columns.Add("ar_cijena_popust_2", Type.GetType("System.Double"))
        TempTable.Columns.Add("ar_cijena_popust_3", Type.GetType("System.Double"))

        TempTable.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_grupa_NAME", Type.GetType("System.String"))

        TempTable.Columns.Add("ar_grupa_ts_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_grupa_ts_NAME", Type.GetType("System.String"))

        TempTable.Columns.Add("ar_pdv_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_pdv_POSTOTAK", Type.GetType("System.Double"))
        TempTable.Columns.Add("ar_pnp_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_pnp_POSTOTAK", Type.GetType("System.Double"))

        TempTable.Columns.Add("ar_mjesto_izdavanja_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_mjesto_izdavanja_NAME", Type.GetType("System.String"))

        TempTable.Columns.Add("ar_grupa_pica_fk", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_description", Type.GetType("System.String"))
        TempTable.Columns.Add("ar_is_active", Type.GetType("System.Boolean"))

        TempTable.Columns.Add("ar_barcode", Type.GetType("System.String"))
        TempTable.Columns.Add("ar_color_index", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_size_index", Type.GetType("System.Int32"))
        TempTable.Columns.Add("ar_index", Type.GetType("System.Int32"))

        Return TempTable
    End Function
    ''' <summary>
    ''' Matches exact text only, so lowercase or differently spelled names fall through to 4, the
    ''' same code as TRGOVINA; for example "Piće" gives 4, not 1.
    ''' </summary>
    Public Function GetKategorijaID(ByVal KategorijaNaziv As String) As Integer

        Dim tmp_KategorijaNaziv As String = KategorijaNaziv

        Select Case tmp_KategorijaNaziv
            Case "PIĆE"
                Return 1
            Case "HRANA"
                Return 2
            Case "OSTALO"
                Return 3
            Case "TRGOVINA"
                Return 4
        End Select

        'Default -> TRGOVINA
        Return 4

    End Function
    ''' <summary>
    ''' Exact, case-sensitive match; anything else, including an empty cell, returns -1, which the
    ''' constructor writes into ar_grupa_pica_fk.
    ''' </summary>
    Public Function GetGrupaPicaID(ByVal GrupaPicaNaziv As String) As Integer


        Dim localGrupaPica = GrupaPicaNaziv


        Select Case localGrupaPica
            Case "VINO"
                Return 1
            Case "ŽEST. ALK. PIĆE"
                Return 2
            Case "PIVO"
                Return 3
            Case "BEZALK. PIĆE"
                Return 4
            Case Else
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' Normalises a cell value for writing: DBNull, an empty string and anything whose text is -1,
    ''' whether the integer or the string, all become DBNull. Passing Nothing fails at ToString with
    ''' NullReferenceException, which the Catch also turns into DBNull. Whitespace such as " " is
    ''' returned unchanged.
    ''' </summary>
    Public Function GetGridItemVal(ByVal inVal As Object) As Object
        Try

            If inVal Is DBNull.Value Then
                Return DBNull.Value
            End If

            If inVal.ToString = "" Then
                Return DBNull.Value
            End If

            If inVal.ToString = "-1" Then
                Return DBNull.Value
            End If

            Return inVal
        Catch ex As Exception
            Return DBNull.Value
        End Try


    End Function
End Class
