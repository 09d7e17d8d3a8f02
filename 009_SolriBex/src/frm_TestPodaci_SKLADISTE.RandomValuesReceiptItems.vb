' Produces random test values for warehouse documents (write-offs, issue notes, inventories and
' receipts) and builds a table of receipt items from the current stock state. Most getters draw an
' integer from the shared RandomClass and map ranges of that draw to a fixed note, flag,
' percentage or multiplier, so moving a threshold changes how often a value appears. The VAT
' getters read the last row of Current_MAIN_object.DataTable_PDV_Grupe, and GetPrimka_Sirovine
' calls them once so that every generated item carries the same VAT group. Each method catches its
' own exceptions, shows them in a message box and returns a fallback value instead of throwing.
Imports System.Data.SqlClient

Partial Public Class frm_TestPodaci_SKLADISTE
    Inherits System.Windows.Forms.Form

#Region "Get"

    '*****************************************************************
    '********************* Get OTPIS *********************************
    '*****************************************************************

#Region "OTPIS"

    ''' <summary>
    ''' Picks a write-off note from ten bands of a draw from RandomClass.Next(0, 100), each ten
    ''' values wide. The bands below 10, from 70 to 79 and from 80 to 89 all return the same
    ''' accountant note, so it appears three times as often as any other text. Draws of 90 and above
    ''' give an empty note.
    ''' </summary>
    Public Function GetOtpis_Napomena() As String
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 10 Then
                Return "Provjeri otpis sa knjigovođom."
            ElseIf RandomBroj < 20 Then
                Return "Otpis je obavljen nakon inventure."
            ElseIf RandomBroj < 30 Then
                Return "Provjeri otpis sa stanjem skladišta."
            ElseIf RandomBroj < 40 Then
                Return "Potrebna je dodatna provjera otpisa."
            ElseIf RandomBroj < 50 Then
                Return "Potrebna je ponovna nabava robe."
            ElseIf RandomBroj < 60 Then
                Return "Provjeri robu sa dobavljačem."
            ElseIf RandomBroj < 70 Then
                Return "Robu treba ostaviti na skladištu zbog inspekcije."
            ElseIf RandomBroj < 80 Then
                Return "Provjeri otpis sa knjigovođom."
            ElseIf RandomBroj < 90 Then
                Return "Provjeri otpis sa knjigovođom."
            Else
                Return ""
            End If
        Catch ex As Exception
            ' Errors are shown to the user and an empty note is returned, so callers still receive
            ' a string.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns False only when the draw from RandomClass.Next(1, 100) is below 10. Every other draw
    ''' allows the write-off.
    ''' </summary>
    Public Function GetOtpis_IsDozvoljen() As Boolean
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(1, 100)

            If RandomBroj < 10 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failure counts as not allowed, because the fallback here is False.
            Return False
        End Try
    End Function

#End Region

    '*****************************************************************
    '********************* Get IZDATNICA *****************************
    '*****************************************************************
#Region "IZDATNICA"

    ''' <summary>
    ''' The draw here starts at 1, so the empty band below 10 is one value narrower than the others.
    ''' Draws from 10 to 69 give one of six descriptions, and every band from 70 upward returns an
    ''' empty description as well.
    ''' </summary>
    Public Function GetIzdatnica_Opis() As String
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(1, 100)

            If RandomBroj < 10 Then
                Return ""
            ElseIf RandomBroj < 20 Then
                Return "Izdavanje robe u drugi objekat."
            ElseIf RandomBroj < 30 Then
                Return "Izdavanje robe radi cateringa."
            ElseIf RandomBroj < 40 Then
                Return "Izdavanje robe radi prodaje."
            ElseIf RandomBroj < 50 Then
                Return "Izdavanje robe radi međuskladišta."
            ElseIf RandomBroj < 60 Then
                Return "Izdavanje robe za izvanrednu prodaju."
            ElseIf RandomBroj < 70 Then
                Return "Izdavanje robe radi posebne ponude."
            ElseIf RandomBroj < 80 Then
                Return ""
            ElseIf RandomBroj < 90 Then
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Seven bands below 70 return text and draws of 70 and above return an empty note. The
    ''' private-party reason appears in two bands with slightly different wording.
    ''' </summary>
    Public Function GetIzdatnica_Napomena() As String
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 10 Then
                Return "Izdatnica zbog privatne zabave."
            ElseIf RandomBroj < 20 Then
                Return "Izdatnica zbog švedskog stola za posebnu večer."
            ElseIf RandomBroj < 30 Then
                Return "Usklađivanje skladišta zbog preraspodjele sirovina."
            ElseIf RandomBroj < 40 Then
                Return "Izdatnica za dostavu u drugi objekat."
            ElseIf RandomBroj < 50 Then
                Return "Izdatnica za privatnu zabavu."
            ElseIf RandomBroj < 60 Then
                Return "Izdatnica za maturalnu večer."
            ElseIf RandomBroj < 70 Then
                Return "Izdatnica za posebnu prodaju."
            ElseIf RandomBroj < 80 Then
                Return ""
            ElseIf RandomBroj < 90 Then
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns mo_id_pk from a randomly chosen row of DataTable_Mj_Otpreme, using a row index drawn
    ''' by RandomClass.Next(0, RecordCount), so the table must be filled before this is called. If
    ''' the table is empty, no row exists at the drawn index, the lookup throws, and the catch
    ''' returns -1 after showing the error.
    ''' </summary>
    Public Function GetIzdatnica_MjestiOtpreme_ID() As Integer
        Try
            Dim RecordCount As Integer
            Dim RandomBroj As Integer
            RecordCount = Current_MAIN_object.DataTable_Mj_Otpreme.Rows.Count
            RandomBroj = RandomClass.Next(0, RecordCount)

            Dim MjestoOtpreme_ID As Integer
            ' The Item value reaches an Integer through implicit conversion, so a DBNull or
            ' non-numeric mo_id_pk raises an exception and ends in the -1 path.
            MjestoOtpreme_ID = Current_MAIN_object.DataTable_Mj_Otpreme.Rows(RandomBroj).Item("mo_id_pk")

            Return MjestoOtpreme_ID
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

#End Region

    '*****************************************************************
    '********************* Get INVENTURA *****************************
    '*****************************************************************
#Region "INVENTURA"

    ''' <summary>
    ''' The text about checking the warehouse state is returned in three bands (below 10, 30–39 and
    ''' 60–69), which makes it the most frequent note. Draws from 80 upward return an empty note.
    ''' </summary>
    Public Function GetInventura_Napomena() As String
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 10 Then
                Return "Inventura zbog provjere stanja skladišta."
            ElseIf RandomBroj < 20 Then
                Return "Kontrola rada konobara."
            ElseIf RandomBroj < 30 Then
                Return "Provjera za knjigovođu."
            ElseIf RandomBroj < 40 Then
                Return "Inventura zbog provjere stanja skladišta."
            ElseIf RandomBroj < 50 Then
                Return "Kontrola nabave i utroška sirovine."
            ElseIf RandomBroj < 60 Then
                Return "usklađivanje stanja skladišta."
            ElseIf RandomBroj < 70 Then
                Return "Inventura zbog provjere stanja skladišta."
            ElseIf RandomBroj < 80 Then
                Return "Rutinska provjera skladišta."
            ElseIf RandomBroj < 90 Then
                Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

#End Region

    '*****************************************************************
    '********************* Get PDV Grupe *****************************
    '*****************************************************************
#Region "PDV Grupe"

    ''' <summary>
    ''' Returns the id of the last row of DataTable_PDV_Grupe, or -1 when the table is empty or
    ''' reading fails. GetPrimka_Sirovine uses it together with the name and percentage getters
    ''' below, and all three read that same last row.
    ''' </summary>
    Public Function GetPDV_ID_LastInTable() As Integer
        Try
            Dim Index, Result As Integer

            ' Rows.Count is used directly as the condition: a nonzero count converts to True and
            ' zero to False, so the Else branch handles an empty table.
            If Current_MAIN_object.DataTable_PDV_Grupe.Rows.Count Then
                ' The last row index is Count - 1; for example, three VAT groups give index 2.
                Index = Current_MAIN_object.DataTable_PDV_Grupe.Rows.Count - 1
                Result = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Current_MAIN_object.DataTable_PDV_Grupe.Rows.Item(Index).Item("gpdv_id_pk")))
            Else
                Result = -1
            End If

            Return Result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Returns the name of the last VAT group, or an empty string when the table has no rows.
    ''' </summary>
    Public Function GetPDV_Name_LastInTable() As String
        Try
            Dim Index As Integer
            Dim Result As String

            If Current_MAIN_object.DataTable_PDV_Grupe.Rows.Count Then
                Index = Current_MAIN_object.DataTable_PDV_Grupe.Rows.Count - 1
                Result = mod_convert_data_DB_To_APP_Get_TEXT(Current_MAIN_object.DataTable_PDV_Grupe.Rows.Item(Index).Item("gpdv_name"))
            Else
                Result = ""
            End If

            Return Result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure this returns the text "-1" rather than the empty string used for an empty
            ' table.
            Return CStr(-1)
        End Try
    End Function
    ''' <summary>
    ''' Returns the VAT percentage of the last row, or 0 for an empty table or on failure, in which
    ''' case generated receipt items carry no VAT.
    ''' </summary>
    Public Function GetPDV_Postotak_LastInTable() As Double
        Try
            Dim Index As Integer
            Dim Result As Double

            If Current_MAIN_object.DataTable_PDV_Grupe.Rows.Count Then
                Index = Current_MAIN_object.DataTable_PDV_Grupe.Rows.Count - 1
                Result = mod_convert_data_DB_To_APP_Get_DOUBLE(Current_MAIN_object.DataTable_PDV_Grupe.Rows.Item(Index).Item("gpdv_postotak"))
            Else
                Result = 0
            End If

            Return Result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

#End Region

    '*****************************************************************
    '********************* Get dodaj sirovinu ************************
    '*****************************************************************
#Region "ADD sirovina"

    ''' <summary>
    ''' Returns True for draws below 10. Across the three flags in this region the thresholds are
    ''' 10, 20 and 70, so inventories add raw materials most often and write-offs least often.
    ''' </summary>
    Public Function GetOtpis_AddSirovinaFlag() As Boolean
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 10 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same kind of draw as the write-off flag, but with threshold 20, so twice as many
    ''' draw values return True.
    ''' </summary>
    Public Function GetIzdatnica_AddSirovinaFlag() As Boolean
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 20 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' With threshold 70, most draw values return True.
    ''' </summary>
    Public Function GetInventura_AddSirovinaFlag() As Boolean
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 70 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

    '*****************************************************************
    '********************* Primka ************************************
    '*****************************************************************
#Region "PRIMKA"

    ''' <summary>
    ''' Draws below 10 give a 5 % discount, draws from 10 to 19 give 10 %, and the rest give none.
    ''' GetPrimka_Sirovine applies the result to the unit price of each item.
    ''' </summary>
    Public Function GetPrimka_PostotakRabata() As Double
        Try
            Dim RandomBroj As Integer
            RandomBroj = RandomClass.Next(0, 100)

            If RandomBroj < 10 Then
                Return 5
            ElseIf RandomBroj < 20 Then
                Return 10
            Else
                Return 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

#End Region

#Region "Get SIROVINE"

    ''' <summary>
    ''' Multiplies MinKolSirovine by a whole number from RandomClass.Next(1, 3) and rounds to two
    ''' decimals; for example, a minimum of 0.375 with multiplier 2 gives 0.75. A zero minimum
    ''' always gives 0.
    ''' </summary>
    Public Function GetSirovina_OtpisanaKolicina(ByVal MinKolSirovine As Double) As Double
        Try
            Dim RandomBroj As Integer
            Dim result As Double

            RandomBroj = RandomClass.Next(1, 3)
            result = Math.Round((MinKolSirovine * RandomBroj), 2)

            Return result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Works like the write-off quantity, but the multiplier comes from Next(1, 5), which allows
    ''' larger amounts; for example, a minimum of 1.5 with multiplier 3 gives 4.5.
    ''' </summary>
    Public Function GetSirovina_IzdanaKolicina(ByVal MinKolSirovine As Double) As Double
        Try
            Dim RandomBroj As Integer
            Dim result As Double

            RandomBroj = RandomClass.Next(1, 5)
            result = Math.Round((MinKolSirovine * RandomBroj), 2)

            Return result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Simulates the counted stock for an inventory. Draws 0 to 6 from Next(0, 10) keep the book
    ''' quantity, 7 gives 92 %, 8 gives 112 %, and higher draws give 78 %. For a book value of 50
    ''' these results are 50, 46, 56 and 39.
    ''' </summary>
    Public Function GetInventura_ZatecenoStanje(ByVal StanjePoKasi As Double) As Double
        Try
            Dim RandomBroj As Integer
            Dim result As Double

            RandomBroj = RandomClass.Next(0, 10)

            If RandomBroj < 7 Then
                result = Math.Round(StanjePoKasi, 2)
                Return result
            ElseIf RandomBroj < 8 Then
                result = Math.Round(StanjePoKasi * 0.92, 2)
                Return result
            ElseIf RandomBroj < 9 Then
                result = Math.Round(StanjePoKasi * 1.12, 2)
                Return result
            Else
                result = Math.Round(StanjePoKasi * 0.78, 2)
                Return result
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The fallback is the unrounded input, so a failure reports no difference from the
            ' book quantity.
            Return StanjePoKasi
        End Try
    End Function
    ''' <summary>
    ''' Returns an amount to offset a receipt's net total. Draws below 7 give 0, 7 gives 2 %, 8
    ''' gives 1 %, and the rest give 3 %, each rounded to two decimals; for 1234.56 these are 0,
    ''' 24.69, 12.35 and 37.04.
    ''' </summary>
    Public Function Primka_GetTotalNetoOffset(ByVal inTotal As Double) As Double
        Try
            Dim RandomBroj As Integer
            Dim result As Double

            RandomBroj = RandomClass.Next(0, 10)

            If RandomBroj < 7 Then
                result = 0
                Return result
            ElseIf RandomBroj < 8 Then
                result = Math.Round(inTotal * 0.02, 2)
                Return result
            ElseIf RandomBroj < 9 Then
                result = Math.Round(inTotal * 0.01, 2)
                Return result
            Else
                result = Math.Round(inTotal * 0.03, 2)
                Return result
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

#End Region

#End Region

#Region "GENERATE"

    '*****************************************************************
    '********************* Generate Primka Stavke ********************
    '*****************************************************************

    Public Function GetPrimka_Sirovine(ByVal InDate As DateTime) As DataTable
        ' Builds receipt items for raw materials with low stock. It loads the stock state from the
        ' start of InDate's year up to InDate and prices each material with the name-based getters
        ' and the random discount. A row is added when stock is below the minimum or below three
        ' times it. The table comes back empty when no material was below its minimum and as
        ' Nothing on an exception, so callers must handle both cases.
        Try
            Dim res As DataTable
            res = New DataTable

            ' Rows are added later by position through Rows.Add, so inserting, removing or
            ' reordering a column here needs the same change in both Rows.Add calls.
            res.Columns.Add("ps_id_pk", System.Type.GetType("System.Int32"))
            res.Columns.Add("ps_pr_id_fk", System.Type.GetType("System.Int32"))
            res.Columns.Add("ps_si_id_fk", System.Type.GetType("System.Int32"))
            res.Columns.Add("si_ime", System.Type.GetType("System.String"))
            res.Columns.Add("si_jmj", System.Type.GetType("System.String"))
            res.Columns.Add("si_grupa_fk", System.Type.GetType("System.Int32"))
            res.Columns.Add("si_kategorija_fk", System.Type.GetType("System.Int32"))
            res.Columns.Add("sysk_name", System.Type.GetType("System.String"))
            res.Columns.Add("gs_name", System.Type.GetType("System.String"))
            res.Columns.Add("ps_pdv_id_fk", System.Type.GetType("System.Int32"))
            res.Columns.Add("gpdv_name", System.Type.GetType("System.String"))
            res.Columns.Add("gpdv_postotak", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_si_cijena_osnovna_netto", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_si_nabavljena_kolicina", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_rabat_postotak", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_tot_osnovica", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_tot_pdv", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_tot_ukupno", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_added_rabat_iznos", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_added_rabat_ukupno", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_added_jed_nab_cijena_neto", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_added_jed_pdv", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_added_jed_nab_cijena_bruto", System.Type.GetType("System.Double"))
            res.Columns.Add("ps_tot_povratna_naknada", System.Type.GetType("System.Double"))

            Dim oStanjeSkladista As cls_sklad_stanje_osnovno
            ' The period begins at midnight on 1 January of InDate's year, so an InDate in
            ' mid-March queries the stock from the start of that year up to InDate.
            Dim StartDate As DateTime = New DateTime(InDate.Year, 1, 1, 0, 0, 0)
            oStanjeSkladista = DBobj.DBase_Get_STANJE_SKLADISTA_OSNOVNO(StartDate, InDate)

            Dim ResultAddedSirovine As Boolean

            Dim nCount As Integer
            Dim nIndex As Integer

            Dim SirKolicinaNaSkladistu As Double
            Dim SirMinKolicina As Double

            Dim SirID As Integer
            Dim SirName As String
            Dim SirNabavljenaKolicina As Double
            Dim SirNabavnaCijena_UkupnoOsnovica As Double
            Dim SirNabavnaCijena_UkupnoKolicina_PoRabatu As Double
            Dim SirNabavnaCijena_UkupnoKolicina As Double
            Dim PrimkaSir_Rabat_Postotak As Double
            Dim PrimkaSir_Rabat_Iznos As Double
            Dim PrimkaSir_JedCijena_Osnovica As Double
            Dim PrimkaSir_JedCijena_PDV As Double
            Dim PrimkaSir_JedCijena_Bruto As Double
            Dim PrimkaSir_JedCijena_OsnovicaBezRabata As Double
            Dim PrimkaSir_OstaliTroskoviiNeto_Total As Double
            Dim PrimkaSir_JedCijena_OsnovicaBezRabata_Total As Double

            ' PDV
            Dim SirPDV_ID As Integer
            Dim SirPDV_Name As String
            Dim SirPDV_Postotak As Double

            Dim SirPovratnaNaknada As Double

            ' The loop runs once for each row of the stock view, and every value below is read
            ' from that same view by index.
            nCount = oStanjeSkladista.ResultListDView_STANJE_SKLADISTA.Count

            SirKolicinaNaSkladistu = 0
            SirMinKolicina = 0
            SirID = 0
            SirName = ""
            PrimkaSir_JedCijena_OsnovicaBezRabata = 0
            SirNabavljenaKolicina = 0
            PrimkaSir_Rabat_Postotak = 0
            SirPovratnaNaknada = 0
            PrimkaSir_OstaliTroskoviiNeto_Total = 0

            ' The VAT group is read once before the loop, so every row gets the last VAT group. An
            ' empty PDV table gives id -1, an empty name and 0 %.
            SirPDV_ID = GetPDV_ID_LastInTable()
            SirPDV_Name = GetPDV_Name_LastInTable()
            SirPDV_Postotak = GetPDV_Postotak_LastInTable()

            ' tu su ukupni iznosi
            SirNabavnaCijena_UkupnoKolicina_PoRabatu = 0
            SirNabavnaCijena_UkupnoKolicina = 0
            PrimkaSir_JedCijena_OsnovicaBezRabata_Total = 0

            ' tu su Jedinicni iznosi
            PrimkaSir_Rabat_Iznos = 0
            SirNabavnaCijena_UkupnoOsnovica = 0
            PrimkaSir_JedCijena_Osnovica = 0
            PrimkaSir_JedCijena_PDV = 0
            PrimkaSir_JedCijena_Bruto = 0

            ResultAddedSirovine = False

            For nIndex = 0 To nCount - 1

                ' ucitaj podatke sirovine sa skladišta
                SirKolicinaNaSkladistu = mod_convert_data_DB_To_APP_Get_DOUBLE(oStanjeSkladista.ResultListDView_STANJE_SKLADISTA.Item(nIndex).Item("KolicinaNaSkladistu"))
                ' The stock quantity and the minimum read here decide further down whether the
                ' material gets a row.
                SirMinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(oStanjeSkladista.ResultListDView_STANJE_SKLADISTA.Item(nIndex).Item("SirMinKolicina"))
                SirID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(oStanjeSkladista.ResultListDView_STANJE_SKLADISTA.Item(nIndex).Item("SirID")))
                SirName = CStr(mod_convert_data_DB_To_APP_Get_TEXT(oStanjeSkladista.ResultListDView_STANJE_SKLADISTA.Item(nIndex).Item("SirName")))

                ' poruka user
                oRes.ProgressMAINMessage = ""
                oRes.ProgressMessage = ""
                ' The progress text uses the zero-based index, so the third of 40 materials shows
                ' "PRIMKA 2/40" followed by its name.
                oRes.SubDescription = "PRIMKA " & nIndex.ToString & "/" & nCount.ToString & "  " & SirName

                ' Each report passes percentage 0 and a new cls_temp_progress built from oRes to
                ' bw_main.ReportProgress.
                bw_main.ReportProgress(0, New cls_temp_progress(oRes))

                ' Dodaj sirovinu na primku ako je stanje sirovine manje od min količine

                PrimkaSir_JedCijena_OsnovicaBezRabata = GetSirovina_CijenaNeto_ByName(SirName)
                SirNabavljenaKolicina = GetSirovina_NabavljenaKolicina_ByName(SirName)

                ' The return fee is fixed at 0, so the other-costs total is 0 and adds nothing to
                ' the bruto price or the line total.
                SirPovratnaNaknada = 0
                PrimkaSir_OstaliTroskoviiNeto_Total = SirPovratnaNaknada * SirNabavljenaKolicina

                PrimkaSir_Rabat_Postotak = GetPrimka_PostotakRabata()
                ' The unit discount is rounded to cents and subtracted to give the net unit price.
                ' VAT is then taken on that net price, and bruto is net plus VAT plus the fee. For
                ' example, a unit price of 10.00 with a 10 % discount gives a discount of 1.00 and
                ' a net of 9.00; at 25 % VAT this gives VAT of 2.25 and a bruto of 11.25.
                PrimkaSir_Rabat_Iznos = Math.Round((PrimkaSir_JedCijena_OsnovicaBezRabata * PrimkaSir_Rabat_Postotak / 100), 2)
                PrimkaSir_JedCijena_Osnovica = PrimkaSir_JedCijena_OsnovicaBezRabata - PrimkaSir_Rabat_Iznos
                PrimkaSir_JedCijena_PDV = Math.Round((PrimkaSir_JedCijena_Osnovica * SirPDV_Postotak / 100), 2)
                PrimkaSir_JedCijena_Bruto = PrimkaSir_JedCijena_Osnovica + PrimkaSir_JedCijena_PDV + SirPovratnaNaknada

                ' Despite their names, these four values are, in order: the unit discount times
                ' the quantity, the net after discount times the quantity, the VAT on that net
                ' total, and the sum of net, VAT and other costs. Continuing the example with
                ' quantity 4, they are 4.00, 36.00, 9.00 and 45.00.
                SirNabavnaCijena_UkupnoOsnovica = Math.Round(PrimkaSir_Rabat_Iznos * SirNabavljenaKolicina, 2)
                SirNabavnaCijena_UkupnoKolicina_PoRabatu = Math.Round(PrimkaSir_JedCijena_Osnovica * SirNabavljenaKolicina, 2)
                SirNabavnaCijena_UkupnoKolicina = Math.Round(SirNabavnaCijena_UkupnoKolicina_PoRabatu * SirPDV_Postotak / 100, 2)
                PrimkaSir_JedCijena_OsnovicaBezRabata_Total = SirNabavnaCijena_UkupnoKolicina_PoRabatu + SirNabavnaCijena_UkupnoKolicina + PrimkaSir_OstaliTroskoviiNeto_Total

                ' Stock strictly below the minimum adds a row and sets the flag that keeps the
                ' table from being cleared. Ids unknown here are -1 and unknown texts are empty.
                If SirKolicinaNaSkladistu < SirMinKolicina Then
                    ' By position, ps_tot_osnovica receives the net total after discount,
                    ' ps_tot_pdv its VAT, ps_tot_ukupno the sum, and ps_added_rabat_iznos the unit
                    ' discount. ps_added_rabat_ukupno receives the discount times the quantity,
                    ' followed by the unit net, unit VAT, unit bruto and the return-fee total.
                    res.Rows.Add(-1, _
                                 -1, _
                                 SirID, _
                                 SirName, _
                                 "", _
                                 -1, _
                                 -1, _
                                 "", _
                                 "", _
                                 SirPDV_ID, _
                                 SirPDV_Name, _
                                 SirPDV_Postotak, _
                                 PrimkaSir_JedCijena_OsnovicaBezRabata, _
                                 SirNabavljenaKolicina, _
                                 PrimkaSir_Rabat_Postotak, _
                                 SirNabavnaCijena_UkupnoKolicina_PoRabatu, _
                                 SirNabavnaCijena_UkupnoKolicina, _
                                 PrimkaSir_JedCijena_OsnovicaBezRabata_Total, _
                                 PrimkaSir_Rabat_Iznos, _
                                 SirNabavnaCijena_UkupnoOsnovica, _
                                 PrimkaSir_JedCijena_Osnovica, _
                                 PrimkaSir_JedCijena_PDV, _
                                 PrimkaSir_JedCijena_Bruto, _
                                 PrimkaSir_OstaliTroskoviiNeto_Total)

                    ResultAddedSirovine = True

                ElseIf SirKolicinaNaSkladistu < 3 * SirMinKolicina Then

                    ' Stock from the minimum up to, but not including, three times the minimum
                    ' also adds a row, but leaves ResultAddedSirovine unchanged. With a minimum of
                    ' 5, stock 4 takes the first branch, stock 12 lands here, and stock 15 or more
                    ' adds no row.
                    res.Rows.Add(-1, _
                                 -1, _
                                 SirID, _
                                 SirName, _
                                 "", _
                                 -1, _
                                 -1, _
                                 "", _
                                 "", _
                                 SirPDV_ID, _
                                 SirPDV_Name, _
                                 SirPDV_Postotak, _
                                 PrimkaSir_JedCijena_OsnovicaBezRabata, _
                                 SirNabavljenaKolicina, _
                                 PrimkaSir_Rabat_Postotak, _
                                 SirNabavnaCijena_UkupnoKolicina_PoRabatu, _
                                 SirNabavnaCijena_UkupnoKolicina, _
                                 PrimkaSir_JedCijena_OsnovicaBezRabata_Total, _
                                 PrimkaSir_Rabat_Iznos, _
                                 SirNabavnaCijena_UkupnoOsnovica, _
                                 PrimkaSir_JedCijena_Osnovica, _
                                 PrimkaSir_JedCijena_PDV, _
                                 PrimkaSir_JedCijena_Bruto, _
                                 PrimkaSir_OstaliTroskoviiNeto_Total)

                End If
            Next

            ' When no material fell below its minimum, clearing also drops the rows from the
            ' three-times band, so items are returned only when at least one material is short.
            If Not ResultAddedSirovine Then
                res.Rows.Clear()
            End If

            Return res
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Nothing is returned on error, unlike the empty table returned when no material is
            ' short.
            Return Nothing
        End Try
    End Function

#End Region

End Class
