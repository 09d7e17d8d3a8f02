''' <summary>
''' Represents one external receipt: supplier header data, dates, notes and totals, with its line
''' items in Stavke_DTable. Line items are enriched in a fixed order. Add_Additional_Columns first
''' adds the raw-material and status columns. Fill_Data_Externe_Sirovine then matches each line
''' against ExtSirovine_List by code or barcode, copies the match into those columns and sets
''' pes_add_STATUS. The count functions read that status through Stavke_DView. Recalculate_TOTALS
''' separately sums per-line totals from the table into the four header totals.
''' </summary>
Public Class cls_sklad_PRIMKA_EXT_Item

#Region "Public Values"
    Public ID As Integer
    Public Source As String '--- tu spremamo string naziv PARTNERA (Kupca ili Dobavljaca)
    Public dob_naziv As String
    Public dob_adresa_NAZIV As String
    Public dob_adresa_BROJ As String
    Public dob_mjesto_NAZIV As String
    Public dob_mjesto_CODE As String
    Public dob_oib As String
    Public dob_iban As String
    Public broj As String
    Public dob_kontakt_name As String
    Public dob_kontakt_email As String

    Public datum As DateTime
    Public datum_dospijeca As DateTime
    Public datum_knjizenja As DateTime
    Public datum_isporuke As DateTime

    Public Ukupno_VPC As Double 'vpc item * kol item
    Public Ukupno_PDV As Double
    Public Ukupno_POV_NAK As Double
    Public Ukupno_MPC As Double

    Public note_1 As String 'Napomena '--- U slucaju da je ovo Storno onda je prvi redak vazno da je TRAZENI_BROJ. Oznacava koja je to primka koja je storniram.
    Public note_2 As String 'DodatnaNapomena
    Public note_3 As String 'Broj otpremnice, dopremnice....
    Public note_4 As String

    Public Status As String 'Status Primke -> OBRADENO ili NEOBRADENO

    Public Napomena As String '--- treba nam i NAPOMENA za zaglavlje primke. Zato odvajamo
    ''' <summary>
    ''' Each instance gets its own empty table with the external receipt item schema, so
    ''' Stavke_DTable is never Nothing right after construction.
    ''' </summary>
    Public Stavke_DTable As DataTable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_PRIMKE_EXTERNAL_STAVKE()
    ''' <summary>
    ''' Not created here; it must be assigned before any count function runs. The counts see only
    ''' the rows this view exposes, while Recalculate_TOTALS reads every row of Stavke_DTable.
    ''' </summary>
    Public Stavke_DView As DataView


    ''' <summary>
    ''' Must be assigned, with its external table loaded, before Fill_Data_Externe_Sirovine is
    ''' called; otherwise the lookup call throws.
    ''' </summary>
    Public ExtSirovine_List As cls_osn_SIROVINAEXT_List
    Public Dobavljac_Obj As cls_osn_DOBAVLJAC_Item

#End Region

#Region "Public Class Functions"
    ''' <summary>
    ''' Sums four per-row columns: ers_tot_osnovica into Ukupno_VPC, ers_tot_pdv into Ukupno_PDV,
    ''' ers_tot_povratna_naknada into Ukupno_POV_NAK and ers_tot_ukupno into Ukupno_MPC. No rounding
    ''' is applied; for example, rows with osnovica 10.00 and 5.50 give Ukupno_VPC 15.50.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        '--- Ovim pozivom se racunaju TOTALS iz totala pojedinih stavki proizvoda....
        Me.Ukupno_VPC = 0
        Me.Ukupno_PDV = 0
        Me.Ukupno_POV_NAK = 0
        Me.Ukupno_MPC = 0

        '-----
        For Each inRow As DataRow In Stavke_DTable.Rows
            '--- pojedini iznosi
            Me.Ukupno_VPC += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ers_tot_osnovica"))
            Me.Ukupno_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ers_tot_pdv"))
            Me.Ukupno_POV_NAK += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ers_tot_povratna_naknada"))
            Me.Ukupno_MPC += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ers_tot_ukupno"))
        Next

    End Sub

    ''' <summary>
    ''' Requires Add_Additional_Columns to have run, because it writes into the sxt_, si_, sysk_,
    ''' gs_ and pes_add_STATUS columns. A matched row gets every one of those columns overwritten.
    ''' An unmatched row has only its status set, so sxt_ and si_ values left by an earlier run stay
    ''' in it.
    ''' </summary>
    Public Sub Fill_Data_Externe_Sirovine()
        Dim PES_SI_SIFRA As String
        Dim PES_SI_BARCODE As String
        For Each ROW_STAVKA As DataRow In Me.Stavke_DTable.Rows
            '--- iz zaglavlja pojedine stavke dohvacamo polja SIFRA i BARCODE koja ce nam pomoci u dohvacanju podataka o vanjskoj sirovini
            PES_SI_SIFRA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_STAVKA.Item("pes_si_sifra"))
            PES_SI_BARCODE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_STAVKA.Item("pes_si_barcode"))
            '--- Get External Sirovina Object
            Dim SXT_OBJ As cls_osn_SIROVINAEXT_Item
            ' Both lookup keys come from the line itself. A line with an empty code and an empty
            ' barcode can never match, so it ends up NEPOVEZANO.
            SXT_OBJ = Me.ExtSirovine_List.GetSirovina_By_Sifra_Or_EAN_BarCode(PES_SI_SIFRA, PES_SI_BARCODE)
            If SXT_OBJ IsNot Nothing Then
                ' The item's values are passed through the converters again before being written,
                ' keeping the column types Int32, Double and String as added by
                ' Add_Additional_Columns.
                ROW_STAVKA.Item("sxt_id_pk") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(SXT_OBJ.ID)
                ROW_STAVKA.Item("sxt_sifra") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Sifra)
                ROW_STAVKA.Item("sxt_barcode_ean") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.BarCode_EAN)
                ROW_STAVKA.Item("sxt_naziv") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Naziv)
                ROW_STAVKA.Item("sxt_jmj") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.JMJ)
                ROW_STAVKA.Item("sxt_jmj_paket_kol") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SXT_OBJ.JMJ_Paket_Kol)
                ' The type is stored twice, as its integer value and as the display name derived
                ' from it.
                ROW_STAVKA.Item("sxt_type_enum") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(SXT_OBJ.Type_Enum)
                ROW_STAVKA.Item("sxt_type_name") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(mod_PUBLIC_FUNCTIONS.mod_public_Get_External_Sirovina_TYPE_NAME_By_ID(SXT_OBJ.Type_Enum))
                ROW_STAVKA.Item("sxt_grupa") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Grupa)
                ROW_STAVKA.Item("sxt_napomena") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Napomena)
                '-----
                ROW_STAVKA.Item("si_id_pk") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(SXT_OBJ.Sirovina_Orig_obj.ID)
                ROW_STAVKA.Item("si_ime") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Sirovina_Orig_obj.Naziv)
                ROW_STAVKA.Item("si_jmj") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Sirovina_Orig_obj.JMJ)
                ROW_STAVKA.Item("si_grupa_fk") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(SXT_OBJ.Sirovina_Orig_obj.GrupaSir_ID)
                ROW_STAVKA.Item("si_kategorija_fk") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(SXT_OBJ.Sirovina_Orig_obj.Kategorija_ID)
                ROW_STAVKA.Item("si_min_kolicina") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SXT_OBJ.Sirovina_Orig_obj.MinKolicina)
                ROW_STAVKA.Item("si_povratna_naknada") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SXT_OBJ.Sirovina_Orig_obj.PovratnaNaknada)
                ROW_STAVKA.Item("si_kalo") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(SXT_OBJ.Sirovina_Orig_obj.Kalo)
                ROW_STAVKA.Item("si_sifra") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Sirovina_Orig_obj.Sifra)
                ROW_STAVKA.Item("sysk_name") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Sirovina_Orig_obj.Kategorija_Naziv)
                ROW_STAVKA.Item("gs_name") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(SXT_OBJ.Sirovina_Orig_obj.GrupaSir_Naziv)
                ' The status text is derived from the external type, not set to one fixed string.
                ' The count functions treat only str_POVEZANO_SIROVINA and str_POVEZANO_TROSAK as
                ' linked, so any other text returned here is counted as neither linked nor
                ' unlinked.
                ROW_STAVKA.Item("pes_add_STATUS") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(mod_PUBLIC_FUNCTIONS.mod_public_Get_External_Sirovina_STATUS_POVEZANO_NAME_By_ID(SXT_OBJ.Type_Enum))
            Else
                '--- ako je SXT_OBJ Nothing znaci da nije PRONADEN zapis, tj, stavka je NEPOVEZANO
                ROW_STAVKA.Item("pes_add_STATUS") = mod_LANGUAGE_NEW.str_NEPOVEZANO
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts rows in the view whose status is either linked text. For example, statuses
    ''' POVEZANO_SIROVINA, POVEZANO_TROSAK and NEPOVEZANO give 2 here, 1 from the NEPOVEZANO count
    ''' and 1 from the POVEZANO_SIROVINA count.
    ''' </summary>
    Public Function Get_Count_Primke_Stavke_Status_POVEZANO() As Integer
        Dim RetVal As Integer = 0
        Dim Row_Status As String
        For Each inROWVIEW As DataRowView In Me.Stavke_DView
            Row_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inROWVIEW.Item("pes_add_STATUS"))
            If Row_Status = mod_LANGUAGE_NEW.str_POVEZANO_SIROVINA Or Row_Status = mod_LANGUAGE_NEW.str_POVEZANO_TROSAK Then
                RetVal += 1
            End If
        Next
        Return RetVal
    End Function

    ''' <summary>
    ''' Rows never run through Fill_Data_Externe_Sirovine keep an empty status and are counted by
    ''' neither function. The linked and unlinked counts can therefore add up to less than the
    ''' number of rows.
    ''' </summary>
    Public Function Get_Count_Primke_Stavke_Status_NEPOVEZANO() As Integer
        Dim RetVal As Integer = 0
        Dim Row_Status As String
        For Each inROWVIEW As DataRowView In Me.Stavke_DView
            Row_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inROWVIEW.Item("pes_add_STATUS"))
            If Row_Status = mod_LANGUAGE_NEW.str_NEPOVEZANO Then
                RetVal += 1
            End If
        Next
        Return RetVal
    End Function

    ''' <summary>
    ''' Counts a subset of Get_Count_Primke_Stavke_Status_POVEZANO: rows linked to a raw material,
    ''' excluding those with the POVEZANO_TROSAK status.
    ''' </summary>
    Public Function Get_Count_Primke_Stavke_Status_POVEZANO_SIROVINA() As Integer
        Dim RetVal As Integer = 0
        Dim Row_Status As String
        For Each inROWVIEW As DataRowView In Me.Stavke_DView
            Row_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inROWVIEW.Item("pes_add_STATUS"))
            If Row_Status = mod_LANGUAGE_NEW.str_POVEZANO_SIROVINA Then
                RetVal += 1
            End If
        Next
        Return RetVal
    End Function

    ''' <summary>
    ''' Extends the item table with the columns that Fill_Data_Externe_Sirovine fills. It must run
    ''' once per table, since adding a column name that already exists throws
    ''' DuplicateNameException. Note that the type column added here is sxt_type_enum, while the
    ''' external list table reads sxt_type_id.
    ''' </summary>
    Public Sub Add_Additional_Columns()
        Me.Stavke_DTable.Columns.Add("sxt_id_pk", System.Type.GetType("System.Int32"))
        Me.Stavke_DTable.Columns.Add("sxt_sifra", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("sxt_barcode_ean", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("sxt_naziv", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("sxt_jmj", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("sxt_jmj_paket_kol", System.Type.GetType("System.Double"))
        Me.Stavke_DTable.Columns.Add("sxt_grupa", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("sxt_napomena", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("sxt_type_enum", System.Type.GetType("System.Int32"))
        Me.Stavke_DTable.Columns.Add("sxt_type_name", System.Type.GetType("System.String"))

        ' These mirror the cls_osn_SIROVINA_Item fields copied from the matched external record's
        ' original raw material.
        Me.Stavke_DTable.Columns.Add("si_id_pk", System.Type.GetType("System.Int32"))
        Me.Stavke_DTable.Columns.Add("si_ime", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("si_jmj", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("si_grupa_fk", System.Type.GetType("System.Int32"))
        Me.Stavke_DTable.Columns.Add("si_kategorija_fk", System.Type.GetType("System.Int32"))
        Me.Stavke_DTable.Columns.Add("si_min_kolicina", System.Type.GetType("System.Double"))
        Me.Stavke_DTable.Columns.Add("si_povratna_naknada", System.Type.GetType("System.Double"))
        Me.Stavke_DTable.Columns.Add("si_kalo", System.Type.GetType("System.Double"))
        Me.Stavke_DTable.Columns.Add("si_sifra", System.Type.GetType("System.String"))

        Me.Stavke_DTable.Columns.Add("sysk_name", System.Type.GetType("System.String"))
        Me.Stavke_DTable.Columns.Add("gs_name", System.Type.GetType("System.String"))

        ' Holds the linked or unlinked text from mod_LANGUAGE_NEW that every Get_Count function
        ' compares against.
        Me.Stavke_DTable.Columns.Add("pes_add_STATUS", System.Type.GetType("System.String"))
    End Sub
#End Region

End Class
