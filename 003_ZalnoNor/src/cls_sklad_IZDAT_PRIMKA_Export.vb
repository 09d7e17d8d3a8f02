' Turns the lines of Izdatnica_Orig into lines of Primka_External by matching each line's raw
' material to Sirovine_External_LIST by code and its VAT group to PDV_Grupe_External_DataTable by
' percentage. The constructor fixes the column layout of ResultInfo_DTable and of the receipt's
' line table, and gives the receipt header its starting values. Fill_RESULT then walks the source
' lines and calls the two private lookups for each one. For every line it adds one comparison row
' with a status to ResultInfo_DTable and one line to the receipt. It also adds the line's totals
' to the receipt header and counts unmatched materials and VAT groups.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection

Public Class cls_sklad_IZDAT_PRIMKA_Export
    Public DbObj_Orig As cls_settings_dbase
    Public DbObj_External As cls_settings_dbase

    ''' <summary>
    ''' Callers must set Izdatnica_Orig, Sirovine_External_LIST and PDV_Grupe_External_DataTable
    ''' before calling Fill_RESULT, which reads all three without checking them for Nothing.
    ''' </summary>
    Public Izdatnica_Orig As cls_sklad_IZDATNICA_Item
    Public Primka_External As cls_sklad_PRIMKA_MAIN_Item
    Public Sirovine_External_LIST As cls_osn_SIROVINA_List
    Public PDV_Grupe_External_DataTable As DataTable

    ''' <summary>
    ''' After Fill_RESULT this holds one row per source line: ORIG columns come from the source and
    ''' EXT columns from the match, with id -1 and empty code and name meaning no match was found.
    ''' </summary>
    Public ResultInfo_DTable As New DataTable
    ''' <summary>
    ''' Reset to zero at the start of Fill_RESULT and raised once for each line whose code has no
    ''' row in the external raw-material list.
    ''' </summary>
    Public Count_Error_SIROVINA As Integer
    ''' <summary>
    ''' Reset to zero at the start of Fill_RESULT and raised only when no VAT group matches and the
    ''' source line's VAT id is not -1.
    ''' </summary>
    Public Count_Error_PDV As Integer

    ''' <summary>
    ''' Column order in both tables must match the positional value lists in Fill_RESULT's two
    ''' Rows.Add calls, because Rows.Add with a value array fills columns by position; adding,
    ''' removing or reordering a column shifts every later value into the wrong column.
    ''' </summary>
    Public Sub New()
        'IMPORTANT - ovo mora biti definirano ovdje, radi hidden column - koji se populira u samom razredu
        ResultInfo_DTable.Columns.Add("si_id_pk_ORIG", Type.GetType("System.Int32"))
        ResultInfo_DTable.Columns.Add("si_sifra_ORIG", Type.GetType("System.String"))
        ResultInfo_DTable.Columns.Add("si_ime_ORIG", Type.GetType("System.String"))
        ResultInfo_DTable.Columns.Add("is_pdv_id_fk_ORIG", Type.GetType("System.Int32"))
        ResultInfo_DTable.Columns.Add("gpdv_name_ORIG", Type.GetType("System.String"))
        ResultInfo_DTable.Columns.Add("gpdv_postotak_ORIG", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("si_id_pk_EXT", Type.GetType("System.Int32"))
        ResultInfo_DTable.Columns.Add("si_sifra_EXT", Type.GetType("System.String"))
        ResultInfo_DTable.Columns.Add("si_ime_EXT", Type.GetType("System.String"))
        ResultInfo_DTable.Columns.Add("is_pdv_id_fk_EXT", Type.GetType("System.Int32"))
        ResultInfo_DTable.Columns.Add("gpdv_name_EXT", Type.GetType("System.String"))
        ResultInfo_DTable.Columns.Add("gpdv_postotak_EXT", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("kolicina", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("povratna_naknada", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("cijena", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("tot_pov_nak", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("tot_osnovica", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("tot_pdv", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("tot_ukupno", Type.GetType("System.Double"))
        ResultInfo_DTable.Columns.Add("STATUS", Type.GetType("System.String"))

        Primka_External = New cls_sklad_PRIMKA_MAIN_Item
        ' ID, RedniBrojUSistemu and the supplier ID start at -1 and Broj starts empty; nothing in
        ' this class sets them later.
        Primka_External.ID = -1
        Primka_External.RedniBrojUSistemu = -1
        Primka_External.Broj = ""
        Primka_External.Dobavljac = New cls_osn_DOBAVLJAC_Item
        Primka_External.Dobavljac.ID = -1
        Primka_External.Time = Now()
        Primka_External.Time_Knjizenja = Now()
        Primka_External.Time_Dospijece = Nothing
        Primka_External.CreationTime = Now()
        ' The four amounts are zeroed here and again at the start of Fill_RESULT, which then adds
        ' each line's totals to them.
        Primka_External.Iznos_PovratnaNaknada = 0
        Primka_External.Iznos_Netto = 0
        Primka_External.Iznos_PDV = 0
        Primka_External.Iznos_Total = 0
        Primka_External.Napomena = mod_LANGUAGE.frm_Izdatnica_ExportPrimkaDescription
        Primka_External.Proknjizeno = True

        'STAVKE
        Primka_External.SirovineList_DTable = New DataTable
        Primka_External.SirovineList_DTable.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_pr_id_fk", Type.GetType("System.Int32"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_si_id_fk", Type.GetType("System.Int32"))
        Primka_External.SirovineList_DTable.Columns.Add("si_sifra", Type.GetType("System.String"))
        Primka_External.SirovineList_DTable.Columns.Add("si_ime", Type.GetType("System.String"))
        Primka_External.SirovineList_DTable.Columns.Add("si_jmj", Type.GetType("System.String"))
        Primka_External.SirovineList_DTable.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        Primka_External.SirovineList_DTable.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Primka_External.SirovineList_DTable.Columns.Add("sysk_name", Type.GetType("System.String"))
        Primka_External.SirovineList_DTable.Columns.Add("gs_name", Type.GetType("System.String"))
        Primka_External.SirovineList_DTable.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_pdv_id_fk", Type.GetType("System.Int32"))
        Primka_External.SirovineList_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Primka_External.SirovineList_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        ' Price comes before quantity in this table, while the result table has quantity first, so
        ' the two Rows.Add calls in Fill_RESULT pass those values in opposite order.
        Primka_External.SirovineList_DTable.Columns.Add("ps_si_cijena_osnovna_netto", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_si_nabavljena_kolicina", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_rabat_postotak", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_tot_osnovica", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_tot_pdv", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_tot_ukupno", Type.GetType("System.Double"))
        Primka_External.SirovineList_DTable.Columns.Add("ps_tot_povratna_naknada", Type.GetType("System.Double"))
        ' Because this is the table's DefaultView, it shows the lines Fill_RESULT adds later
        ' without being rebuilt.
        Primka_External.SirovineList_DView = Primka_External.SirovineList_DTable.DefaultView
    End Sub

    ''' <summary>
    ''' Reads each source line by column name, so the source line table must have is_si_id_fk,
    ''' si_sifra, si_ime, is_kolicina, si_povratna_naknada, is_cijena, is_pdv_id_fk, gpdv_name,
    ''' gpdv_postotak and the four is_tot columns. Neither output table is cleared here, so rows
    ''' from an earlier call stay while amounts and counters restart at zero.
    ''' </summary>
    Public Sub Fill_RESULT()
        Dim i As Integer
        Dim iCount As Integer

        iCount = Izdatnica_Orig.SirovineList_DTable.Rows.Count

        Dim iSirovina_fk_ORIG As Integer
        Dim iSirovina_sifra_ORIG As String
        Dim iSirovina_ime_ORIG As String
        Dim iQty_ORIG As Double
        Dim iPovratnaNaknada_ORIG As Double
        Dim iCijena_ORIG As Double
        Dim iPDV_ID_ORIG As Integer
        Dim iPDV_NAME_ORIG As String
        Dim iPDV_POSTOTAK_ORIG As Double
        Dim iTotPovratnaNaknada_ORIG As Double
        Dim iTotOsnivica_ORIG As Double
        Dim iTotPDV_ORIG As Double
        Dim iTotUkupno_ORIG As Double

        Dim iSirovina_fk_EXT As Integer
        Dim iSirovina_sifra_EXT As String
        Dim iSirovina_ime_EXT As String
        Dim iPDV_ID_EXT As Integer
        Dim iPDV_NAME_EXT As String
        Dim iPDV_POSTOTAK_EXT As Double
        Dim STATUS As String

        'FLAGs
        Dim bErrorExists As Boolean

        Dim iRow_SIROVINA As DataRow
        Dim iRow_PDV As DataRow

        ' Starting from zero makes the header amounts and error counts reflect only the lines
        ' walked in this call.
        Primka_External.Iznos_PovratnaNaknada = 0
        Primka_External.Iznos_Netto = 0
        Primka_External.Iznos_PDV = 0
        Primka_External.Iznos_Total = 0
        Count_Error_SIROVINA = 0
        Count_Error_PDV = 0

        For i = 0 To iCount - 1
            iSirovina_fk_ORIG = mod_convert_data_DB_To_APP_Get_INTEGER(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_si_id_fk"))
            iSirovina_sifra_ORIG = mod_convert_data_DB_To_APP_Get_TEXT(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("si_sifra"))
            iSirovina_ime_ORIG = mod_convert_data_DB_To_APP_Get_TEXT(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("si_ime"))
            iQty_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_kolicina"))
            iPovratnaNaknada_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("si_povratna_naknada"))
            iCijena_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_cijena"))
            iPDV_ID_ORIG = mod_convert_data_DB_To_APP_Get_INTEGER(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_pdv_id_fk"))
            iPDV_NAME_ORIG = mod_convert_data_DB_To_APP_Get_TEXT(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("gpdv_name"))
            iPDV_POSTOTAK_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("gpdv_postotak"))
            iTotPovratnaNaknada_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak"))
            iTotOsnivica_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_tot_osnovica"))
            iTotPDV_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_tot_pdv"))
            iTotUkupno_ORIG = mod_convert_data_DB_To_APP_Get_DOUBLE(Izdatnica_Orig.SirovineList_DTable.Rows(i).Item("is_tot_ukupno"))

            ' The flag is cleared for each line so that a failure on one line does not mark the
            ' next one.
            bErrorExists = False

            ' The two lookups run independently, so a line can miss its material, its VAT group,
            ' or both.
            iRow_SIROVINA = Me.GetSirovinaRow_By_Sifra(iSirovina_sifra_ORIG)
            iRow_PDV = Me.GetPDVRow_By_Postotak(iPDV_POSTOTAK_ORIG)

            ' With no match, the id becomes -1 and the code and name become empty, but the line is
            ' still added to both tables below.
            If iRow_SIROVINA Is Nothing Then
                iSirovina_fk_EXT = -1
                iSirovina_sifra_EXT = ""
                iSirovina_ime_EXT = ""
            Else
                iSirovina_fk_EXT = mod_convert_data_DB_To_APP_Get_INTEGER(iRow_SIROVINA("si_id_pk"))
                iSirovina_sifra_EXT = mod_convert_data_DB_To_APP_Get_TEXT(iRow_SIROVINA("si_sifra"))
                iSirovina_ime_EXT = mod_convert_data_DB_To_APP_Get_TEXT(iRow_SIROVINA("si_ime"))
            End If

            If iRow_PDV Is Nothing Then
                iPDV_ID_EXT = -1
                iPDV_NAME_EXT = ""
                iPDV_POSTOTAK_EXT = 0
            Else
                iPDV_ID_EXT = mod_convert_data_DB_To_APP_Get_INTEGER(iRow_PDV("gpdv_id_pk"))
                iPDV_NAME_EXT = mod_convert_data_DB_To_APP_Get_TEXT(iRow_PDV("gpdv_name"))
                iPDV_POSTOTAK_EXT = mod_convert_data_DB_To_APP_Get_DOUBLE(iRow_PDV("gpdv_postotak"))
            End If

            If iSirovina_fk_EXT = -1 Then
                Count_Error_SIROVINA += 1
                bErrorExists = True
            End If

            ' A missing VAT match counts as an error only if the source had a VAT id. For example,
            ' a source id of 3 at 25% with no 25 row in the external table adds one PDV error,
            ' while a source id of -1 adds none.
            If iPDV_ID_EXT = -1 And iPDV_ID_ORIG <> -1 Then
                Count_Error_PDV += 1
                bErrorExists = True
            End If

            ' A single status covers both checks, and a line is OK only when neither check failed.
            If bErrorExists = False Then
                STATUS = mod_LANGUAGE.str_OK
            Else
                STATUS = mod_LANGUAGE.str_GRESKA
            End If

            ' Values follow the constructor's column order exactly; the two percentages pass
            ' through CStr and the text converter before going into the Double columns.
            ResultInfo_DTable.Rows.Add( _
                                        mod_convert_data_APP_To_DB_Get_INTEGER(iSirovina_fk_ORIG), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iSirovina_sifra_ORIG), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iSirovina_ime_ORIG), _
                                        mod_convert_data_APP_To_DB_Get_INTEGER(iPDV_ID_ORIG), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iPDV_NAME_ORIG), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(CStr(iPDV_POSTOTAK_ORIG)), _
                                        mod_convert_data_APP_To_DB_Get_INTEGER(iSirovina_fk_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iSirovina_sifra_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iSirovina_ime_EXT), _
                                        mod_convert_data_APP_To_DB_Get_INTEGER(iPDV_ID_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iPDV_NAME_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(CStr(iPDV_POSTOTAK_EXT)), _
                                        iQty_ORIG, _
                                        iPovratnaNaknada_ORIG, _
                                        iCijena_ORIG, _
                                        iTotPovratnaNaknada_ORIG, _
                                        iTotOsnivica_ORIG, _
                                        iTotPDV_ORIG, _
                                        iTotUkupno_ORIG, _
                                        mod_convert_data_APP_To_DB_Get_TEXT(STATUS) _
                                        )

            ' Price, quantity and the four totals are copied from the source unchanged, with
            ' discount 0 and no recalculation. An unmatched VAT line therefore shows 0 percent but
            ' keeps its source tot_pdv. The ids, unit, group, category, group names and per-unit
            ' return fee are left DBNull.
            Primka_External.SirovineList_DTable.Rows.Add( _
                                        System.DBNull.Value, _
                                        System.DBNull.Value, _
                                        mod_convert_data_APP_To_DB_Get_INTEGER(iSirovina_fk_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iSirovina_sifra_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iSirovina_ime_EXT), _
                                        System.DBNull.Value, _
                                        System.DBNull.Value, _
                                        System.DBNull.Value, _
                                        System.DBNull.Value, _
                                        System.DBNull.Value, _
                                        System.DBNull.Value, _
                                        mod_convert_data_APP_To_DB_Get_INTEGER(iPDV_ID_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(iPDV_NAME_EXT), _
                                        mod_convert_data_APP_To_DB_Get_TEXT(CStr(iPDV_POSTOTAK_EXT)), _
                                        iCijena_ORIG, _
                                        iQty_ORIG, _
                                        0, _
                                        iTotOsnivica_ORIG, _
                                        iTotPDV_ORIG, _
                                        iTotUkupno_ORIG, _
                                        iTotPovratnaNaknada_ORIG _
                                        )

            ' Every line adds to the header, with or without an error; for example, lines
            ' totalling 12.50, 25.00 and 5.00 give an Iznos_Total of 42.50.
            Primka_External.Iznos_PovratnaNaknada += iTotPovratnaNaknada_ORIG
            Primka_External.Iznos_Netto += iTotOsnivica_ORIG
            Primka_External.Iznos_PDV += iTotPDV_ORIG
            Primka_External.Iznos_Total += iTotUkupno_ORIG
        Next
    End Sub

    ''' <summary>
    ''' Scans the external raw-material table from the top and returns the first row whose si_sifra
    ''' equals inSifra. It returns Nothing when no row matches or the table is empty, and each call
    ''' walks the table again.
    ''' </summary>
    Private Function GetSirovinaRow_By_Sifra(inSifra As String) As DataRow
        Dim i As Integer
        Dim iSirovina_sifra_TEMPORARY As String = ""
        Dim iCount As Integer

        iCount = Sirovine_External_LIST.Lista_DTable.Rows.Count

        Dim RETURN_Row As DataRow = Nothing

        For i = 0 To iCount - 1
            iSirovina_sifra_TEMPORARY = mod_convert_data_DB_To_APP_Get_TEXT(Sirovine_External_LIST.Lista_DTable.Rows(i).Item("si_sifra"))

            If iSirovina_sifra_TEMPORARY = inSifra Then
                RETURN_Row = Sirovine_External_LIST.Lista_DTable.Rows(i)
                Exit For
            End If

        Next

        Return RETURN_Row
    End Function

    ''' <summary>
    ''' Returns the first VAT row whose gpdv_postotak exactly equals inPostotak, or Nothing if none
    ''' does. The Double comparison has no tolerance, so 25 matches 25.0 but not 24.9999.
    ''' </summary>
    Private Function GetPDVRow_By_Postotak(inPostotak As Double) As DataRow
        Dim i As Integer
        Dim iPostotak_TEMPORARY As Double
        Dim iCount As Integer

        iCount = PDV_Grupe_External_DataTable.Rows.Count

        Dim RETURN_Row As DataRow = Nothing

        For i = 0 To iCount - 1
            iPostotak_TEMPORARY = mod_convert_data_DB_To_APP_Get_DOUBLE(PDV_Grupe_External_DataTable.Rows(i).Item("gpdv_postotak"))

            If iPostotak_TEMPORARY = inPostotak Then
                RETURN_Row = PDV_Grupe_External_DataTable.Rows(i)
                Exit For
            End If

        Next

        Return RETURN_Row
    End Function
End Class
