''' <summary>
''' Holds a bill as public header fields, three payment slots, totals and four DataTables: the item
''' rows in StavkeRacunaDTable and three tax summaries built from them. Recalculate_STAVKE sets each
''' item's amounts and tax shares from price and quantity. Recalculate_TOTALS and
''' RekapitulacijaPoreza_RecalculateAll then read those stored item amounts, so they must run after
''' it. Fiskalizacija_Check_Errors tests the PDV and PNP summaries and Total_Ukupno, so it needs
''' both of those first. Get_Racun_Copy and Get_Racun_Storno return new instances with their own
''' copies of the tables, the storno one with every amount negated.
''' </summary>
Public Class cls_main_racun_archive
    ''' <summary>
    ''' -1 marks an unset id here. New sets it, Get_Racun_Copy carries it over, and Get_Racun_Storno
    ''' leaves the new instance at -1 for the caller to fill.
    ''' </summary>
    Public Racun_ID As Int32
    Public Racun_Broj As Int32
    Public Racun_Full_Nr As String

    Public Racun_Vrijeme As DateTime
    Public Racun_Dan As DateTime

    Public Konobar_ID As Int32
    Public Konobar_Name As String
    Public Konobar_OIB As String
    Public Konobar_Oznaka As String
    Public Konobar_Status As String

    Public Stol_ID As Int32
    Public Stol_Number As Int32
    Public Stol_Name As String

    Public Kasa_ID As Int32
    Public Kasa_Name As String

    ''' <summary>
    ''' Discount percent, derived by Recalculate_TOTALS from Total_Ukupno against Total_Bez_Popusta,
    ''' and 0 when there is no undiscounted total.
    ''' </summary>
    Public Popust As Double

    Public Racun_Placanje_ID As Int32
    Public Racun_Placanje_Name As String
    Public Racun_Placanje_MainCategory_ID As Int32

    ''' <summary>
    ''' Up to three payment slots. GetNumberOfpPayTypes counts a slot only when its name is
    ''' non-empty. New sets each amount to -1, and Get_Racun_Storno negates the amounts as they
    ''' stand.
    ''' </summary>
    Public Racun_Pl_1_ID As Int32
    Public Racun_Pl_1_Name As String
    Public Racun_Pl_1_IZNOS As Double
    Public Racun_Pl_2_ID As Int32
    Public Racun_Pl_2_Name As String
    Public Racun_Pl_2_IZNOS As Double
    Public Racun_Pl_3_ID As Int32
    Public Racun_Pl_3_Name As String
    Public Racun_Pl_3_IZNOS As Double

    Public Racun_Tvrtka_ID As Int32
    Public Racun_Tvrtka_Name As String
    Public Racun_Tvrtka_Address As String
    Public Racun_Tvrtka_Drzava As String
    Public Racun_Tvrtka_PorezniBroj As String
    Public Racun_Tvrtka_Place As String
    Public Racun_Tvrtka_MB As String
    Public Racun_Tvrtka_OIB As String

    Public DatumDospijeca As DateTime
    Public Napomena As String

    Public Racun_Narucitelj_ID As Int32
    Public Racun_Narucitelj_Name As String

    ''' <summary>
    ''' Sums of the item columns, written by Recalculate_TOTALS. Total_Ukupno is also the reference
    ''' value for the last test in Fiskalizacija_Check_Errors.
    ''' </summary>
    Public Total_Bez_Popusta As Double
    Public Total_PDV As Double
    Public Total_PNP As Double
    Public Total_Osnovica As Double
    Public Total_Ukupno As Double

    Public IsCopy As Boolean

    ''' <summary>
    ''' The three summary tables get fixed columns in New. Their order matters, because rows are
    ''' added to them by position.
    ''' </summary>
    Public StavkeRacunaDTable As DataTable
    Public RekapPoreza_DTable As DataTable
    Public PDV_DTable As DataTable
    Public PNP_DTable As DataTable

    'FISKALIZACIJA

    Public Fisk_uuid As String
    Public Fisk_ozn_pos_pros As String
    Public Fisk_ozn_nap_uredaja As String
    Public Fisk_fis_paragon_broj As String
    Public Fisk_zastitni_kod As String
    Public Fisk_storno_sign As String

    Public Fisk_racun_source_id As Int32
    Public Fisk_racun_source_full_nr As String

    Public Fisk_fis_np As String
    Public Fisk_naknadna_dostava As Boolean
    Public Fisk_fis_vrijeme_slanja As DateTime
    Public Fisk_fis_jir As String
    Public Fisk_fis_vrijeme_obrade As DateTime
    Public Fisk_greska As String

    Public XML_zahtjev As Xml.XmlDocument
    Public XML_zahtjev_potpisani As Xml.XmlDocument
    Public XML_zahtjev_with_SOAP As Xml.XmlDocument
    Public XML_result As Xml.XmlDocument

    'RAČUN_ZATVORENI_NEPLAĆENI
    Public rz_fis_nap_uuid1 As String
    Public rz_fis_nap_vrijeme_slanja As DateTime
    Public rz_fis_nap_iznos As Double
    Public rz_fis_nap_pl_id_fk As Int32
    Public rz_fis_nap_np As String
    Public rz_fis_nap_fiskalizirano As Boolean

    Public Error_Desc_Fisk As String
    Public Error_Desc_CSV As String

    ''' <summary>
    ''' Scratch values used only by RekapitulacijaPoreza_RecalculateSomeItems, overwritten for each
    ''' summary row and read nowhere else in this class.
    ''' </summary>
    Private Cur_PDV_Postotak As Double
    Private Cur_PNP_Postotak As Double
    Private Cur_TOTAL As Double
    Private Cur_PDV As Double
    Private Cur_PNP As Double
    Private Cur_Osnovica As Double

    ''' <summary>
    ''' Puts the instance in a known empty state: ids and numbers at -1, text at "", totals at 0,
    ''' and the three summary tables given their columns. Fields not set here keep .NET defaults:
    ''' Nothing for strings and objects, 0 or False otherwise.
    ''' </summary>
    Public Sub New()
        Try
            Racun_ID = -1
            Racun_Broj = -1
            ' Assigning Nothing to a DateTime gives DateTime.MinValue, not a null.
            Racun_Vrijeme = Nothing

            Konobar_ID = -1
            Konobar_Name = ""

            Stol_ID = -1
            Stol_Number = -1
            Popust = 0

            Total_Bez_Popusta = 0
            Total_PDV = 0
            Total_PNP = 0
            Total_Osnovica = 0
            Total_Ukupno = 0

            Racun_Placanje_ID = -1
            Racun_Placanje_Name = ""
            Racun_Placanje_MainCategory_ID = -1

            Racun_Pl_1_ID = -1
            Racun_Pl_1_Name = ""
            Racun_Pl_1_IZNOS = -1

            Racun_Pl_2_ID = -1
            Racun_Pl_2_Name = ""
            Racun_Pl_2_IZNOS = -1

            Racun_Pl_3_ID = -1
            Racun_Pl_3_Name = ""
            Racun_Pl_3_IZNOS = -1

            Racun_Tvrtka_ID = -1
            Racun_Tvrtka_Name = ""
            Racun_Tvrtka_Address = ""
            Racun_Tvrtka_Place = ""
            Racun_Tvrtka_MB = ""

            Racun_Narucitelj_ID = -1
            Racun_Narucitelj_Name = ""

            Napomena = ""

            Fisk_uuid = ""

            Fisk_fis_vrijeme_slanja = Nothing
            Fisk_fis_vrijeme_obrade = Nothing
            Fisk_fis_jir = ""
            Fisk_fis_paragon_broj = ""
            Fisk_ozn_pos_pros = ""
            Fisk_ozn_nap_uredaja = ""
            Fisk_zastitni_kod = ""
            Fisk_storno_sign = ""

            Fisk_racun_source_id = -1
            Fisk_racun_source_full_nr = ""

            Fisk_fis_np = ""

            rz_fis_nap_uuid1 = ""
            rz_fis_nap_vrijeme_slanja = Nothing
            rz_fis_nap_iznos = 0
            rz_fis_nap_pl_id_fk = -1
            rz_fis_nap_np = ""
            rz_fis_nap_fiskalizirano = False

            ' No columns are defined for the items. Every method that reads rs_ or gpdv_/gpnp_
            ' columns depends on the table being replaced or given those columns first; otherwise
            ' the column lookup throws and the caller's Catch swallows it.
            StavkeRacunaDTable = New DataTable

            RekapPoreza_DTable = New DataTable
            ' This order matches the positional Rows.Add in RekapitulacijaPoreza_AddOrUpdate_Item:
            ' two rate ids, two names, two percents, the combined label, then OSNOVICA, PDV, PNP
            ' and TOTAL.
            RekapPoreza_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapPoreza_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            RekapPoreza_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapPoreza_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapPoreza_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            RekapPoreza_DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            RekapPoreza_DTable.Columns.Add("rekpor_name", Type.GetType("System.String"))
            RekapPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            RekapPoreza_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapPoreza_DTable.Columns.Add("PNP", Type.GetType("System.Double"))
            RekapPoreza_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

            PDV_DTable = New DataTable
            ' This order must match the Rows.Add in PDVDtable_AddOrUpdate_Item: id, name, percent,
            ' gross sum (gpdv_iznos), net base, tax sum.
            PDV_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            PDV_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            PDV_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            PDV_DTable.Columns.Add("gpdv_iznos", Type.GetType("System.Double"))
            PDV_DTable.Columns.Add("gpdv_osnovica", Type.GetType("System.Double"))
            PDV_DTable.Columns.Add("PDV", Type.GetType("System.Double"))

            PNP_DTable = New DataTable
            ' This order must match the Rows.Add in PNPDtable_AddOrUpdate_Item, in the same
            ' sequence as the PDV table.
            PNP_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            PNP_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
            PNP_DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            PNP_DTable.Columns.Add("gpnp_iznos", Type.GetType("System.Double"))
            PNP_DTable.Columns.Add("gpnp_osnovica", Type.GetType("System.Double"))
            PNP_DTable.Columns.Add("PNP", Type.GetType("System.Double"))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a reversing counterpart of this bill. Staff, table, discount, payment, company,
    ''' customer and note fields are copied, while every payment amount, total and table amount is
    ''' negated. Racun_ID, Racun_Broj, Racun_Full_Nr, the time fields, the Kasa fields and all Fisk_
    ''' and rz_ fields are not copied, so the result holds the constructor defaults there.
    ''' </summary>
    Public Function Get_Racun_Storno() As cls_main_racun_archive
        Try
            Dim mCls_Racun As New cls_main_racun_archive

            mCls_Racun.Konobar_ID = Konobar_ID
            mCls_Racun.Konobar_OIB = Konobar_OIB
            mCls_Racun.Konobar_Oznaka = Konobar_Oznaka
            mCls_Racun.Konobar_Status = Konobar_Status
            mCls_Racun.Konobar_Name = Konobar_Name

            mCls_Racun.Stol_ID = Stol_ID
            mCls_Racun.Stol_Number = Stol_Number
            mCls_Racun.Stol_Name = Stol_Name

            mCls_Racun.Popust = Popust

            mCls_Racun.Racun_Placanje_ID = Racun_Placanje_ID
            mCls_Racun.Racun_Placanje_Name = Racun_Placanje_Name
            mCls_Racun.Racun_Placanje_MainCategory_ID = Racun_Placanje_MainCategory_ID

            mCls_Racun.Racun_Pl_1_ID = Racun_Pl_1_ID
            mCls_Racun.Racun_Pl_1_Name = Racun_Pl_1_Name
            mCls_Racun.Racun_Pl_1_IZNOS = Racun_Pl_1_IZNOS * -1

            mCls_Racun.Racun_Pl_2_ID = Racun_Pl_2_ID
            mCls_Racun.Racun_Pl_2_Name = Racun_Pl_2_Name
            mCls_Racun.Racun_Pl_2_IZNOS = Racun_Pl_2_IZNOS * -1

            mCls_Racun.Racun_Pl_3_ID = Racun_Pl_3_ID
            mCls_Racun.Racun_Pl_3_Name = Racun_Pl_3_Name
            mCls_Racun.Racun_Pl_3_IZNOS = Racun_Pl_3_IZNOS * -1

            mCls_Racun.Racun_Tvrtka_ID = Racun_Tvrtka_ID
            mCls_Racun.Racun_Tvrtka_Name = Racun_Tvrtka_Name
            mCls_Racun.Racun_Tvrtka_Address = Racun_Tvrtka_Address
            mCls_Racun.Racun_Tvrtka_Place = Racun_Tvrtka_Place
            mCls_Racun.Racun_Tvrtka_MB = Racun_Tvrtka_MB
            mCls_Racun.Racun_Tvrtka_OIB = Racun_Tvrtka_OIB

            mCls_Racun.DatumDospijeca = DatumDospijeca
            mCls_Racun.Napomena = Napomena

            mCls_Racun.Racun_Narucitelj_ID = Racun_Narucitelj_ID
            mCls_Racun.Racun_Narucitelj_Name = Racun_Narucitelj_Name

            mCls_Racun.Total_Bez_Popusta = Total_Bez_Popusta * -1
            mCls_Racun.Total_PDV = Total_PDV * -1
            mCls_Racun.Total_PNP = Total_PNP * -1
            mCls_Racun.Total_Osnovica = Total_Osnovica * -1
            mCls_Racun.Total_Ukupno = Total_Ukupno * -1

            ' Copy gives the new instance its own tables with the same rows, so negating the rows
            ' below leaves this instance's tables untouched.
            mCls_Racun.PDV_DTable = PDV_DTable.Copy
            mCls_Racun.PNP_DTable = PNP_DTable.Copy
            mCls_Racun.StavkeRacunaDTable = StavkeRacunaDTable.Copy
            mCls_Racun.RekapPoreza_DTable = RekapPoreza_DTable.Copy

            Dim mNumber_Of_Records As Integer = mCls_Racun.RekapPoreza_DTable.Rows.Count

            For mRow_Index As Integer = 0 To mNumber_Of_Records - 1
                ' Each amount is read, negated and rounded to two places; for example 19.53
                ' becomes -19.53. The ids, names and percents in these rows stay as they are.
                mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("OSNOVICA") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("OSNOVICA"))) * -1, 2)
                mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("PDV") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("PDV"))) * -1, 2)
                mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("PNP") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("PNP"))) * -1, 2)
                mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("TOTAL") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.RekapPoreza_DTable.Rows(mRow_Index)("TOTAL"))) * -1, 2)
            Next

            mNumber_Of_Records = mCls_Racun.PDV_DTable.Rows.Count

            For mRow_Index As Integer = 0 To mNumber_Of_Records - 1
                mCls_Racun.PDV_DTable.Rows(mRow_Index)("gpdv_iznos") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.PDV_DTable.Rows(mRow_Index)("gpdv_iznos"))) * -1, 2)
                mCls_Racun.PDV_DTable.Rows(mRow_Index)("gpdv_osnovica") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.PDV_DTable.Rows(mRow_Index)("gpdv_osnovica"))) * -1, 2)
                mCls_Racun.PDV_DTable.Rows(mRow_Index)("PDV") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.PDV_DTable.Rows(mRow_Index)("PDV"))) * -1, 2)
            Next

            mNumber_Of_Records = mCls_Racun.PNP_DTable.Rows.Count

            For mRow_Index As Integer = 0 To mNumber_Of_Records - 1
                mCls_Racun.PNP_DTable.Rows(mRow_Index)("gpnp_iznos") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.PNP_DTable.Rows(mRow_Index)("gpnp_iznos"))) * -1, 2)
                mCls_Racun.PNP_DTable.Rows(mRow_Index)("gpnp_osnovica") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.PNP_DTable.Rows(mRow_Index)("gpnp_osnovica"))) * -1, 2)
                mCls_Racun.PNP_DTable.Rows(mRow_Index)("PNP") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.PNP_DTable.Rows(mRow_Index)("PNP"))) * -1, 2)
            Next

            mNumber_Of_Records = mCls_Racun.StavkeRacunaDTable.Rows.Count

            For mRow_Index As Integer = 0 To mNumber_Of_Records - 1
                ' Quantities are negated too, and rounded here to 4 decimals.
                mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_kolicina") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_kolicina"))) * -1, 4)
                ' Prices are not negated while quantity is. Running Recalculate_STAVKE on the
                ' storno therefore still yields negative amounts, and rebuilding its summaries
                ' gives negative groups.
                mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos"))) * -1, 2)
                mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_pdv") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_pdv"))) * -1, 2)
                mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_pnp") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_pnp"))) * -1, 2)
                mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos_bez_popusta") = Math.Round((mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(mCls_Racun.StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos_bez_popusta"))) * -1, 2)
            Next

            Return mCls_Racun

        Catch ex As Exception
            ' Any failure, such as an item table lacking one of the rs_ columns read above, yields
            ' Nothing instead of a partly negated bill.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Makes an independent duplicate. Header, totals, payment, Fisk_ and rz_ fields are copied as
    ''' they are, and the tables are copied with their rows. The XML documents, error texts, IsCopy,
    ''' Racun_Tvrtka_Drzava and Racun_Tvrtka_PorezniBroj are not assigned, so they keep what New
    ''' leaves. This method has no Catch, so an exception, such as a table that is Nothing, reaches
    ''' the caller.
    ''' </summary>
    Public Function Get_Racun_Copy() As cls_main_racun_archive

        Dim mCls_Racun As New cls_main_racun_archive

        mCls_Racun.Racun_ID = Racun_ID
        mCls_Racun.Racun_Broj = Racun_Broj
        mCls_Racun.Racun_Full_Nr = Racun_Full_Nr
        mCls_Racun.Racun_Vrijeme = Racun_Vrijeme
        mCls_Racun.Racun_Dan = Racun_Dan

        mCls_Racun.Konobar_ID = Konobar_ID
        mCls_Racun.Konobar_OIB = Konobar_OIB
        mCls_Racun.Konobar_Oznaka = Konobar_Oznaka
        mCls_Racun.Konobar_Status = Konobar_Status
        mCls_Racun.Konobar_Name = Konobar_Name

        mCls_Racun.Stol_ID = Stol_ID
        mCls_Racun.Stol_Number = Stol_Number
        mCls_Racun.Stol_Name = Stol_Name

        ' The Kasa fields are reset rather than copied, so the caller sets them for the copy.
        mCls_Racun.Kasa_ID = -1
        mCls_Racun.Kasa_Name = ""

        mCls_Racun.Popust = Popust

        mCls_Racun.Racun_Placanje_ID = Racun_Placanje_ID
        mCls_Racun.Racun_Placanje_Name = Racun_Placanje_Name
        mCls_Racun.Racun_Placanje_MainCategory_ID = Racun_Placanje_MainCategory_ID

        mCls_Racun.Racun_Pl_1_ID = Racun_Pl_1_ID
        mCls_Racun.Racun_Pl_1_Name = Racun_Pl_1_Name
        mCls_Racun.Racun_Pl_1_IZNOS = Racun_Pl_1_IZNOS

        mCls_Racun.Racun_Pl_2_ID = Racun_Pl_2_ID
        mCls_Racun.Racun_Pl_2_Name = Racun_Pl_2_Name
        mCls_Racun.Racun_Pl_2_IZNOS = Racun_Pl_2_IZNOS

        mCls_Racun.Racun_Pl_3_ID = Racun_Pl_3_ID
        mCls_Racun.Racun_Pl_3_Name = Racun_Pl_3_Name
        mCls_Racun.Racun_Pl_3_IZNOS = Racun_Pl_3_IZNOS

        mCls_Racun.Racun_Tvrtka_ID = Racun_Tvrtka_ID
        mCls_Racun.Racun_Tvrtka_Name = Racun_Tvrtka_Name
        mCls_Racun.Racun_Tvrtka_Address = Racun_Tvrtka_Address
        mCls_Racun.Racun_Tvrtka_Place = Racun_Tvrtka_Place
        mCls_Racun.Racun_Tvrtka_MB = Racun_Tvrtka_MB
        mCls_Racun.Racun_Tvrtka_OIB = Racun_Tvrtka_OIB

        mCls_Racun.DatumDospijeca = DatumDospijeca
        mCls_Racun.Napomena = Napomena

        mCls_Racun.Racun_Narucitelj_ID = Racun_Narucitelj_ID
        mCls_Racun.Racun_Narucitelj_Name = Racun_Narucitelj_Name

        mCls_Racun.Total_Bez_Popusta = Total_Bez_Popusta
        mCls_Racun.Total_PDV = Total_PDV
        mCls_Racun.Total_PNP = Total_PNP
        mCls_Racun.Total_Osnovica = Total_Osnovica
        mCls_Racun.Total_Ukupno = Total_Ukupno

        mCls_Racun.Fisk_uuid = Fisk_uuid
        mCls_Racun.Fisk_fis_vrijeme_slanja = Fisk_fis_vrijeme_slanja
        mCls_Racun.Fisk_fis_vrijeme_obrade = Fisk_fis_vrijeme_obrade
        mCls_Racun.Fisk_fis_jir = Fisk_fis_jir
        mCls_Racun.Fisk_fis_paragon_broj = Fisk_fis_paragon_broj
        mCls_Racun.Fisk_ozn_pos_pros = Fisk_ozn_pos_pros
        mCls_Racun.Fisk_ozn_nap_uredaja = Fisk_ozn_nap_uredaja
        mCls_Racun.Fisk_zastitni_kod = Fisk_zastitni_kod
        mCls_Racun.Fisk_naknadna_dostava = Fisk_naknadna_dostava
        mCls_Racun.Fisk_storno_sign = Fisk_storno_sign
        mCls_Racun.Fisk_racun_source_id = Fisk_racun_source_id
        mCls_Racun.Fisk_racun_source_full_nr = Fisk_racun_source_full_nr
        mCls_Racun.Fisk_fis_np = Fisk_fis_np
        mCls_Racun.Fisk_greska = Fisk_greska

        mCls_Racun.rz_fis_nap_uuid1 = rz_fis_nap_uuid1
        mCls_Racun.rz_fis_nap_vrijeme_slanja = rz_fis_nap_vrijeme_slanja
        mCls_Racun.rz_fis_nap_iznos = rz_fis_nap_iznos
        mCls_Racun.rz_fis_nap_pl_id_fk = rz_fis_nap_pl_id_fk
        mCls_Racun.rz_fis_nap_np = rz_fis_nap_np
        mCls_Racun.rz_fis_nap_fiskalizirano = rz_fis_nap_fiskalizirano

        ' Because the tables are copied with their rows, editing the copy's items leaves this
        ' instance unchanged.
        mCls_Racun.PDV_DTable = PDV_DTable.Copy
        mCls_Racun.PNP_DTable = PNP_DTable.Copy
        mCls_Racun.StavkeRacunaDTable = StavkeRacunaDTable.Copy
        mCls_Racun.RekapPoreza_DTable = RekapPoreza_DTable.Copy

        Return mCls_Racun

    End Function

    ''' <summary>
    ''' Counts payment slots with a non-empty name, giving 0 to 3. In VB a Nothing string compares
    ''' equal to "", so a slot whose name was never set is not counted. The Catch returns 1.
    ''' </summary>
    Public Function GetNumberOfpPayTypes() As Integer
        Try
            Dim mNumberOf_PayTypes As Integer
            If Racun_Pl_1_Name <> "" Then
                mNumberOf_PayTypes += 1
            End If
            If Racun_Pl_2_Name <> "" Then
                mNumberOf_PayTypes += 1
            End If
            If Racun_Pl_3_Name <> "" Then
                mNumberOf_PayTypes += 1
            End If
            Return mNumberOf_PayTypes
        Catch ex As Exception
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string when every check passes. Otherwise it returns the first failing
    ''' message, or the exception text if reading the tables throws. It reads the PDV and PNP
    ''' tables, and from the items only those with no PDV rate, so call
    ''' RekapitulacijaPoreza_RecalculateAll first if items changed.
    ''' </summary>
    Public Function Fiskalizacija_Check_Errors() As String
        Try
            Dim mPDV_FORMULA As Double
            Dim mPNP_FORMULA As Double

            Dim mPostotak As Double
            Dim mPDV_Value As Double
            Dim mPNP_Value As Double
            Dim mTOTAL_Value As Double

            Dim mTOTAL_PDV As Double
            Dim mTOTAL_OSNOVICA As Double
            Dim mTOTAL_PNP As Double
            Dim mTOTAL_0 As Double

            mTOTAL_OSNOVICA = 0
            mTOTAL_PNP = 0
            mTOTAL_PDV = 0
            mTOTAL_0 = 0

            Dim mNumber_Of_Ratews As Integer
            Dim mRow_Index As Integer
            Dim mCheck_Result As Boolean

            'PDV CHECKS
            mNumber_Of_Ratews = PDV_DTable.Rows.Count
            ' An empty PDV table jumps straight to the PNP tests, leaving mTOTAL_PDV at 0.
            If mNumber_Of_Ratews = 0 Then GoTo PNP_CHECKS

            For mRow_Index = 0 To mNumber_Of_Ratews - 1

                ' In each PDV row, gpdv_osnovica is the summed net base and PDV is the summed item
                ' tax. The tax must therefore match base × percent / 100 within the item-count
                ' tolerance of IsNumberEqual.
                mPostotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_DTable.Rows(mRow_Index)("gpdv_postotak"))
                mTOTAL_Value = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_DTable.Rows(mRow_Index)("gpdv_osnovica"))
                mPDV_Value = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_DTable.Rows(mRow_Index)("PDV"))

                ' Example: two items of 1.00 at 13% give 0.12 tax each, so PDV is 0.24 on a base
                ' of 1.76. The formula gives 0.2288, and the rounded difference of 0.01 is within
                ' 2 × 0.01, so the row passes.
                mPDV_FORMULA = (mTOTAL_Value * mPostotak) / 100

                mTOTAL_PDV += mPDV_Value
                ' PNP bases are not summed, as they repeat the net amounts of these PDV rows. An
                ' item with no PDV rate is in no PDV row; its base is added before the total check.
                mTOTAL_OSNOVICA += mTOTAL_Value

                mCheck_Result = IsNumberEqual(mPDV_Value, mPDV_FORMULA)

                If mCheck_Result = False Then
                    Return "Greška u poreznoj formuli za PDV porez."
                End If

            Next

PNP_CHECKS:
            'PNP CHECKS
            mNumber_Of_Ratews = PNP_DTable.Rows.Count
            ' An empty PNP table jumps to the total test, leaving mTOTAL_PNP at 0.
            If mNumber_Of_Ratews = 0 Then GoTo TOTAL_CHECKS

            For mRow_Index = 0 To mNumber_Of_Ratews - 1

                ' Same test for PNP rows. Their base is the same net amount the PDV rows use,
                ' because Recalculate_STAVKE takes both taxes out of one gross amount.
                mPostotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_DTable.Rows(mRow_Index)("gpnp_postotak"))
                mTOTAL_Value = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_DTable.Rows(mRow_Index)("gpnp_osnovica"))
                mPNP_Value = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_DTable.Rows(mRow_Index)("PNP"))

                mPNP_FORMULA = (mTOTAL_Value * mPostotak) / 100

                mTOTAL_PNP += mPNP_Value

                mCheck_Result = IsNumberEqual(mPNP_Value, mPNP_FORMULA)

                If mCheck_Result = False Then
                    Return "Greška u poreznoj formuli za PNP porez."
                End If

            Next

TOTAL_CHECKS:
            'TOTAL CHECKS
            For mRow_Index = 0 To StavkeRacunaDTable.Rows.Count - 1
                If mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(StavkeRacunaDTable.Rows(mRow_Index)("rs_gpdv_id_fk")) = -1 Then
                    mTOTAL_OSNOVICA += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos")) - mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_pdv")) - mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_pnp"))
                End If
            Next

            ' Base plus both tax sums should give back the gross total. Total_Ukupno must be as
            ' current as Recalculate_TOTALS leaves it, or this test fails on stale totals.
            mTOTAL_0 = mTOTAL_OSNOVICA + mTOTAL_PDV + mTOTAL_PNP
            mCheck_Result = IsNumberEqual(mTOTAL_0, Total_Ukupno)

            If mCheck_Result = False Then
                Return "Greška u poreznoj formuli za ukupne vrijednosti računa."
            End If

            Return ""

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Compares two amounts with a tolerance that grows by 0.01 per item row, since each item's
    ''' taxes are rounded on their own. With 3 items, a rounded difference of 0.03 passes and 0.04
    ''' fails. With no items, any rounded difference of 0.01 or more fails. The difference is first
    ''' rounded to two places with Math.Round's default midpoint-to-even rule.
    ''' </summary>
    Private Function IsNumberEqual(ByVal in_num1 As Double, ByVal in_num2 As Double) As Boolean
        Dim mNumberDiff As Double = Math.Abs(Math.Round(in_num1 - in_num2, 2))
        Dim mITEMS As Integer = Me.StavkeRacunaDTable.Rows.Count
        If mNumberDiff > (mITEMS * 0.01) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds "RN_" + Fisk_ozn_pos_pros + "_" + Fisk_ozn_nap_uredaja + "_" + the bill number
    ''' left-padded with zeros to eight characters. For example, number 123 with the two Fisk_
    ''' fields A and B gives RN_A_B_00000123. Longer numbers are not cut, and the default -1 pads to
    ''' 000000-1. On an exception, the message text is returned in place of a name.
    ''' </summary>
    Public Function Get_racun_FileName() As String
        Try
            Dim mReturn_FileName As String
            mReturn_FileName = Me.Racun_Broj.ToString

            While mReturn_FileName.Length < 8
                mReturn_FileName = "0" & mReturn_FileName
            End While

            mReturn_FileName = "RN_" & Fisk_ozn_pos_pros & "_" & Fisk_ozn_nap_uredaja & "_" & mReturn_FileName

            Return mReturn_FileName

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Sums four item columns into the totals, rounds each sum to two places, then derives
    ''' Total_Osnovica from the rounded sums instead of adding item bases. It reads the stored item
    ''' amounts, so run Recalculate_STAVKE first if prices or quantities changed. A Nothing item
    ''' table leaves every total at 0.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Try
            ' Zeroing first makes repeated calls give the same totals instead of adding to earlier
            ' sums.
            Me.Total_Bez_Popusta = 0
            Me.Total_PDV = 0
            Me.Total_PNP = 0
            Me.Total_Osnovica = 0
            Me.Total_Ukupno = 0

            If Me.StavkeRacunaDTable IsNot Nothing Then

                Dim mROW_COUNT As Integer = Me.StavkeRacunaDTable.Rows.Count

                For mRow_Index As Integer = 0 To mROW_COUNT - 1
                    Me.Total_Bez_Popusta += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos_bez_popusta"))
                    Me.Total_PNP += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_pnp"))
                    Me.Total_PDV += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_pdv"))
                    Me.Total_Ukupno += mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_Index)("rs_iznos"))
                Next

            End If

            Me.Total_Bez_Popusta = Math.Round(Me.Total_Bez_Popusta, 2)
            Me.Total_PNP = Math.Round(Me.Total_PNP, 2)
            Me.Total_PDV = Math.Round(Me.Total_PDV, 2)
            Me.Total_Ukupno = Math.Round(Me.Total_Ukupno, 2)

            ' Example: Ukupno 25.00 with PDV 4.88 and PNP 0.59 gives a base of 19.53.
            Me.Total_Osnovica = Me.Total_Ukupno - Me.Total_PDV - Me.Total_PNP
            Me.Total_Osnovica = Math.Round(Me.Total_Osnovica, 2)

            ' Popust is the percent by which the discounted total falls short of the undiscounted
            ' one; for example, 45.00 against 50.00 gives 100 − 90 = 10. It is not rounded, and a
            ' zero undiscounted total sets 0 instead of dividing by zero.
            If Me.Total_Bez_Popusta <> 0 Then
                Popust = 100 - (100 * Me.Total_Ukupno / Me.Total_Bez_Popusta)
            Else
                Popust = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes each item's amounts from its stored prices, quantity and rates. Both amounts are
    ''' price × quantity, and the taxes are the shares of the discounted amount held by a gross
    ''' price that carries both rates. Only the four rs_ amount columns are written. If a row
    ''' throws, rows before it keep their new values and later rows stay as they were.
    ''' </summary>
    Public Sub Recalculate_STAVKE()
        Try

            Dim mROW_COUNT As Integer = Me.StavkeRacunaDTable.Rows.Count

            Dim mCijena As Double
            Dim mCijena_bez_popusta As Double

            Dim mIznos As Double
            Dim mIznos_bez_popusta As Double

            Dim mKolicina As Double

            Dim mStopa_PDV As Double
            Dim mStopa_PNP As Double

            Dim mIznos_PDV As Double
            Dim mIznos_PNP As Double

            For mRow_index As Integer = 0 To mROW_COUNT - 1

                ' A DBNull rate id means no such tax. Otherwise the percent is read from the
                ' item's own gpdv_postotak or gpnp_postotak column.
                If StavkeRacunaDTable.Rows(mRow_index)("rs_gpdv_id_fk") Is DBNull.Value Then
                    mStopa_PDV = 0
                Else
                    mStopa_PDV = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_index)("gpdv_postotak"))
                End If

                If StavkeRacunaDTable.Rows(mRow_index)("rs_gpnp_id_fk") Is DBNull.Value Then
                    mStopa_PNP = 0
                Else
                    mStopa_PNP = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_index)("gpnp_postotak"))
                End If

                mCijena_bez_popusta = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_index)("rs_cijena_bez_popusta"))
                mCijena = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_index)("rs_cijena"))
                mKolicina = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(StavkeRacunaDTable.Rows(mRow_index)("rs_kolicina"))
                ' Quantity is rounded to four places, the same precision the storno negation uses,
                ' before it multiplies the prices.
                mKolicina = Math.Round(mKolicina, 4)

                mIznos_bez_popusta = Math.Round(mCijena_bez_popusta * mKolicina, 2)
                mIznos = Math.Round(mCijena * mKolicina, 2)

                ' Both taxes come out of one gross amount. With 25% PDV and 3% PNP, 25.00 × 25 /
                ' 128 = 4.88 and 25.00 × 3 / 128 = 0.59, leaving a net base of 19.53. Dividing by
                ' 100 plus both rates is what lets the check method test each tax as base × rate /
                ' 100.
                mIznos_PDV = Math.Round((mIznos * mStopa_PDV) / (100 + mStopa_PDV + mStopa_PNP), 2)
                mIznos_PNP = Math.Round((mIznos * mStopa_PNP) / (100 + mStopa_PDV + mStopa_PNP), 2)

                StavkeRacunaDTable.Rows(mRow_index)("rs_iznos_bez_popusta") = mIznos_bez_popusta
                StavkeRacunaDTable.Rows(mRow_index)("rs_iznos") = mIznos
                StavkeRacunaDTable.Rows(mRow_index)("rs_pdv") = mIznos_PDV
                StavkeRacunaDTable.Rows(mRow_index)("rs_pnp") = mIznos_PNP

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the three summary tables from scratch out of the current item rows. Each item is
    ''' folded into its rate-pair group, its PDV group and its PNP group. Only after every item is
    ''' in are the group net and tax values derived from the group totals. Clearing first matters,
    ''' because the fold adds to existing rows and would otherwise count items twice.
    ''' </summary>
    Public Sub RekapitulacijaPoreza_RecalculateAll()
        Try
            'CLEAR RECORDS IN TABLES
            RekapPoreza_DTable.Rows.Clear()
            PDV_DTable.Rows.Clear()
            PNP_DTable.Rows.Clear()

            Dim mNumber_Of_Rows As Integer

            'SUMM RECORDS FOR REKAPITULACIJA POREZA
            mNumber_Of_Rows = Me.StavkeRacunaDTable.Rows.Count
            For mRow_Index As Integer = 0 To mNumber_Of_Rows - 1
                RekapitulacijaPoreza_AddOrUpdate_Item(StavkeRacunaDTable.Rows(mRow_Index))
                PDVDtable_AddOrUpdate_Item(StavkeRacunaDTable.Rows(mRow_Index))
                PNPDtable_AddOrUpdate_Item(StavkeRacunaDTable.Rows(mRow_Index))
            Next

            'RECALCULATE SOME AFTER COLUMNS WERE SUMED
            RekapitulacijaPoreza_RecalculateSomeItems()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Groups items by their (PDV id, PNP id) pair, adding each item's gross rs_iznos into that
    ''' group's TOTAL. A new group row takes its names and percents from the first item seen, plus a
    ''' label of the two names joined by " + ". Its OSNOVICA, PDV and PNP start at 0 until
    ''' RekapitulacijaPoreza_RecalculateSomeItems fills them.
    ''' </summary>
    Private Sub RekapitulacijaPoreza_AddOrUpdate_Item(ByVal inRow As DataRow)
        Try
            'CHECK TABLE FOR INPUT ITEM
            Dim mNumber_Of_Rows As Integer
            Dim mRow_Index As Integer
            Dim mIsNewItemRecord As Boolean

            mIsNewItemRecord = False

            mNumber_Of_Rows = RekapPoreza_DTable.Rows.Count

            For mRow_Index = 0 To mNumber_Of_Rows - 1

                ' Ids are compared after the same conversion on both sides, so items whose ids
                ' convert to the same value fall into one group.
                If (mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(RekapPoreza_DTable.Rows(mRow_Index)("rs_gpdv_id_fk")) = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) _
              And (mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(RekapPoreza_DTable.Rows(mRow_Index)("rs_gpnp_id_fk")) = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpnp_id_fk")))) Then

                    'IF POREZNA STAVKA ALREADY EXISTS IN LIST, UPDATE ITS PLACE
                    mIsNewItemRecord = True
                    RekapPoreza_DTable.Rows(mRow_Index)("TOTAL") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable.Rows(mRow_Index)("TOTAL")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos")), 2)

                    ' Because the sub returns here on a match, the add below is reached only when
                    ' no group matched.
                    Exit Sub

                End If

            Next

            'IF NO RECORD WAS FOUND, ADD NEW ROW WITH CURRENT POREZNA STAVKA
            If mIsNewItemRecord = False Then

                RekapPoreza_DTable.Rows.Add(inRow("rs_gpdv_id_fk"), inRow("rs_gpnp_id_fk"), inRow("gpdv_name"), inRow("gpnp_name"), inRow("gpdv_postotak"), inRow("gpnp_postotak"), inRow("gpdv_name") & " + " & inRow("gpnp_name"), 0, 0, 0, inRow("rs_iznos"))

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Derives each group's net and taxes from its summed gross TOTAL with the same share formula
    ''' as Recalculate_STAVKE. A group's PDV can therefore differ from the sum of its items' rounded
    ''' PDV. For example, two 1.00 items at 13% carry 0.12 each (0.24), while the group total of
    ''' 2.00 gives 0.23.
    ''' </summary>
    Private Sub RekapitulacijaPoreza_RecalculateSomeItems()
        Try

            Dim mNumber_Of_Rows As Integer = Me.RekapPoreza_DTable.Rows.Count

            For mRow_Index As Integer = 0 To mNumber_Of_Rows - 1

                Cur_PDV_Postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable.Rows(mRow_Index)("gpdv_postotak"))
                Cur_PNP_Postotak = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable.Rows(mRow_Index)("gpnp_postotak"))
                Cur_TOTAL = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable.Rows(mRow_Index)("TOTAL"))

                Cur_PNP = Math.Round((Cur_TOTAL * Cur_PNP_Postotak) / (100 + Cur_PDV_Postotak + Cur_PNP_Postotak), 2)
                Cur_PDV = Math.Round((Cur_TOTAL * Cur_PDV_Postotak) / (100 + Cur_PDV_Postotak + Cur_PNP_Postotak), 2)
                ' Net is what remains after both rounded taxes, so OSNOVICA + PDV + PNP matches
                ' TOTAL to the cent.
                Cur_Osnovica = Cur_TOTAL - (Cur_PDV) - (Cur_PNP)
                Cur_Osnovica = Math.Round(Cur_Osnovica, 2)

                RekapPoreza_DTable.Rows(mRow_Index)("OSNOVICA") = Cur_Osnovica
                RekapPoreza_DTable.Rows(mRow_Index)("PDV") = Cur_PDV
                RekapPoreza_DTable.Rows(mRow_Index)("PNP") = Cur_PNP

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Groups items by PDV id alone, summing gross amount, net base and each item's own rounded
    ''' PDV. These sums of item values, not the group-level shares of the combined summary, are what
    ''' Fiskalizacija_Check_Errors tests against the rate.
    ''' </summary>
    Private Sub PDVDtable_AddOrUpdate_Item(ByVal inRow As DataRow)
        Try

            'ako nema poreza - izađi iz metode
            If mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) = -1 Then Exit Sub

            'CHECK TABLE FOR INPUT ITEM
            Dim mNumber_Of_Rows As Integer
            Dim mRow_Index As Integer
            Dim mIsNewItemRecord As Boolean
            Dim mOsnovica As Double

            mIsNewItemRecord = False

            mNumber_Of_Rows = PDV_DTable.Rows.Count
            ' Net is gross less both taxes, so an item that also carries PNP adds the same base
            ' here and in PNP_DTable.
            mOsnovica = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos")) - mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")) - mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pnp"))
            mOsnovica = Math.Round(mOsnovica, 2)

            For mRow_Index = 0 To mNumber_Of_Rows - 1

                If mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(PDV_DTable.Rows(mRow_Index)("rs_gpdv_id_fk")) = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpdv_id_fk")) Then

                    'IF POREZNA STAVKA ALREADY EXISTS IN LIST, UPDATE ITS PLACE

                    mIsNewItemRecord = True

                    PDV_DTable.Rows(mRow_Index)("gpdv_iznos") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_DTable.Rows(mRow_Index)("gpdv_iznos")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos")), 2)
                    PDV_DTable.Rows(mRow_Index)("gpdv_osnovica") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_DTable.Rows(mRow_Index)("gpdv_osnovica")) + mOsnovica, 2)
                    PDV_DTable.Rows(mRow_Index)("PDV") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_DTable.Rows(mRow_Index)("PDV")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")), 2)

                    Exit Sub

                End If

            Next

            'IF NO RECORD WAS FOUND, ADD NEW ROW WITH CURRENT POREZNA STAVKA
            If mIsNewItemRecord = False Then

                ' The first item of a rate seeds the row with its own amounts, so the running sums
                ' start from that item instead of from zero.
                PDV_DTable.Rows.Add(inRow("rs_gpdv_id_fk"), inRow("gpdv_name"), inRow("gpdv_postotak"), inRow("rs_iznos"), mOsnovica, inRow("rs_pdv"))

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors PDVDtable_AddOrUpdate_Item, keyed on the PNP id and summing into gpnp_iznos,
    ''' gpnp_osnovica and PNP. It skips items whose PNP id converts to -1.
    ''' </summary>
    Private Sub PNPDtable_AddOrUpdate_Item(ByVal inRow As DataRow)
        Try
            'ako nema poreza - izađi iz metode
            If mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpnp_id_fk")) = -1 Then Exit Sub

            'CHECK TABLE FOR INPUT ITEM
            Dim mNumber_Of_Rows As Integer
            Dim mRow_Index As Integer
            Dim mIsNewItemRecord As Boolean
            Dim mOsnovica As Double

            mIsNewItemRecord = False
            mNumber_Of_Rows = PNP_DTable.Rows.Count


            mOsnovica = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos")) - mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pdv")) - mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pnp"))
            mOsnovica = Math.Round(mOsnovica, 2)

            For mRow_Index = 0 To mNumber_Of_Rows - 1

                If mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(PNP_DTable.Rows(mRow_Index)("rs_gpnp_id_fk")) = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("rs_gpnp_id_fk")) Then
                    'IF POREZNA STAVKA ALREADY EXISTS IN LIST, UPDATE ITS PLACE
                    mIsNewItemRecord = True
                    PNP_DTable.Rows(mRow_Index)("gpnp_iznos") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_DTable.Rows(mRow_Index)("gpnp_iznos")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_iznos")), 2)
                    PNP_DTable.Rows(mRow_Index)("gpnp_osnovica") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_DTable.Rows(mRow_Index)("gpnp_osnovica")) + mOsnovica, 2)
                    PNP_DTable.Rows(mRow_Index)("PNP") = Math.Round(mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(PNP_DTable.Rows(mRow_Index)("PNP")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_pnp")), 2)
                    Exit Sub
                End If

            Next

            'IF NO RECORD WAS FOUND, ADD NEW ROW WITH CURRENT POREZNA STAVKA
            If mIsNewItemRecord = False Then

                ' The positional add relies on the PNP column order set in New.
                PNP_DTable.Rows.Add(inRow("rs_gpnp_id_fk"), inRow("gpnp_name"), inRow("gpnp_postotak"), inRow("rs_iznos"), mOsnovica, inRow("rs_pnp"))

            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
