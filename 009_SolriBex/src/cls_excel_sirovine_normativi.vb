''' <summary>
''' Reads a sheet of recipe lines into a single flat table that carries both article and material
''' columns. Each line pairs an article name with one raw material and its quantity. The constructor
''' reads each needed cell into a local variable, trims the text, works out the material type and
''' category id, then adds one row per sheet row. Database keys, the material code and the VAT id
''' are left null, and every row is marked active. Any failure is rethrown with a prefix, so the
''' import stops at the first bad row.
''' </summary>
Public Class cls_excel_sirovine_normativi
    Public DTable_RAW_NORMATIVI As DataTable
    Public DTable_NORMATIVI As DataTable

    Public Sub New(ByVal InDSet_NORMATIVI As DataSet)
        Try
            DTable_RAW_NORMATIVI = InDSet_NORMATIVI.Tables(0)

            DTable_NORMATIVI = Get_Normativi_Empty_DataTable()

            Dim Rc As Int32 = DTable_RAW_NORMATIVI.Rows.Count

            Dim NazivArtikla As String = ""
            Dim NazivSirovine As String
            Dim Normativ As Double
            Dim MinimalnaKolicia As Double
            Dim PovratnaNaknada As Double
            Dim Kalo As Double
            Dim PDV As Double

            Dim JMJ As String
            Dim KategorijaSirovine As String
            Dim KategorijaSirovine_ID As Int32
            Dim GrupaSirovina As String
            Dim SirovinaTip As String
            Dim SirovinaTipInt As Int32

            For i = 0 To Rc - 1

                NazivArtikla = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW_NORMATIVI.Rows(i)("NAZIV ARTIKLA"))
                NazivSirovine = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW_NORMATIVI.Rows(i)("NAZIV SIROVINE"))
                Normativ = mod_convert_data_DB_To_APP_Get_INTEGER(DTable_RAW_NORMATIVI.Rows(i)("NORMATIV"))
                JMJ = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW_NORMATIVI.Rows(i)("JMJ"))
                KategorijaSirovine = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW_NORMATIVI.Rows(i)("KATEGORIJA SIROVINE"))
                GrupaSirovina = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW_NORMATIVI.Rows(i)("GRUPA SIROVINA"))
                PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RAW_NORMATIVI.Rows(i)("POVRATNA NAKNADA"))
                MinimalnaKolicia = mod_convert_data_DB_To_APP_Get_INTEGER(DTable_RAW_NORMATIVI.Rows(i)("MINIMALNA KOLICINA"))
                Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RAW_NORMATIVI.Rows(i)("SIROVINA KALO"))
                PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RAW_NORMATIVI.Rows(i)("SIROVINA PDV (%)"))
                SirovinaTip = mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW_NORMATIVI.Rows(i)("SIROVINA TIP"))

                ' The trimmed values feed the type and category lookups below. Because of this,
                ' surrounding spaces in a sheet cell do not push a known category to the fallback
                ' id 4.
                NazivArtikla = NazivArtikla.Trim
                NazivSirovine = NazivSirovine.Trim
                JMJ = JMJ.Trim
                KategorijaSirovine = KategorijaSirovine.Trim
                GrupaSirovina = GrupaSirovina.Trim
                SirovinaTip = SirovinaTip.Trim

                ' Uses the same rule as the plain material import: TROŠAK in any letter case gives
                ' 1, and anything else gives 0.
                If SirovinaTip.ToUpper = "TROŠAK" Then
                    SirovinaTipInt = 1
                Else
                    SirovinaTipInt = 0
                End If

                ' The lookup needs an exact, case-sensitive match on the trimmed text. Unmatched
                ' text gives 4.
                KategorijaSirovine_ID = GetKategorijaID(KategorijaSirovine)

                ' Passes seventeen positional values that match Get_Normativi_Empty_DataTable.
                ' ar_id_pk, si_id_pk, si_grupa_fk, si_sifra and si_pdv_id_fk are DBNull, and
                ' si_active is True. PDV goes into the Int32 si_pdv_postotak column. The material
                ' type passes through the text helper into the Int32 si_type column. The recipe
                ' quantity goes last, into no_kolicina.
                DTable_NORMATIVI.Rows.Add(DBNull.Value, _
                                                                       NazivArtikla, _
                                                                       DBNull.Value, _
                                                                       mod_convert_data_APP_To_DB_Get_TEXT(NazivSirovine), _
                                                                       mod_convert_data_APP_To_DB_Get_TEXT(JMJ), _
                                                                       DBNull.Value, _
                                                                       mod_convert_data_APP_To_DB_Get_TEXT(GrupaSirovina), _
                                                                       mod_convert_data_APP_To_DB_Get_INTEGER(KategorijaSirovine_ID), _
                                                                       MinimalnaKolicia, _
                                                                       PovratnaNaknada, _
                                                                       Kalo, _
                                                                       DBNull.Value, _
                                                                       True, _
                                                                       DBNull.Value, _
                                                                       PDV, _
                                                                       mod_convert_data_APP_To_DB_Get_TEXT(SirovinaTipInt), _
                                                                       Normativ)


            Next


        Catch ex As Exception
            ' Wrapping keeps the original message but loses the exception type. Rows added before
            ' the failure stay in DTable_NORMATIVI.
            Throw New Exception("Greška 1: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The column order here sets the positions used by the constructor's Rows.Add. The ar_ columns
    ''' identify the article, the si_ columns describe the material, and no_kolicina holds the
    ''' amount per article.
    ''' </summary>
    Public Function Get_Normativi_Empty_DataTable() As DataTable
        Get_Normativi_Empty_DataTable = New DataTable

        With Get_Normativi_Empty_DataTable

            .Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
            .Columns.Add("ar_naziv", Type.GetType("System.String"))

            .Columns.Add("si_id_pk", Type.GetType("System.Int32"))
            .Columns.Add("si_ime", Type.GetType("System.String"))
            .Columns.Add("si_jmj", Type.GetType("System.String"))
            .Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
            .Columns.Add("si_grupa_NAME", Type.GetType("System.String"))
            .Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
            .Columns.Add("si_min_kolicina", Type.GetType("System.Double"))
            .Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
            .Columns.Add("si_kalo", Type.GetType("System.Double"))
            .Columns.Add("si_sifra", Type.GetType("System.String"))
            .Columns.Add("si_active", Type.GetType("System.Boolean"))

            .Columns.Add("si_pdv_id_fk", Type.GetType("System.Int32"))
            .Columns.Add("si_pdv_postotak", Type.GetType("System.Int32"))
            .Columns.Add("si_type", Type.GetType("System.Int32"))

            .Columns.Add("no_kolicina", Type.GetType("System.Double"))

        End With
    End Function

    ''' <summary>
    ''' Uses the same mapping as the material import. Exact, case-sensitive names give 1 to 4, and
    ''' any other text also gives 4.
    ''' </summary>
    Public Function GetKategorijaID(ByVal KategorijaNaziv As String) As Int32
        Select Case KategorijaNaziv
            Case "PIĆE"
                Return 1
            Case "HRANA"
                Return 2
            Case "OSTALO"
                Return 3
            Case "TRGOVINA"
                Return 4
            Case Else
                Return 4
        End Select

    End Function
End Class
