' Turns JSON responses from the Lanrera service into DataTables the application can bind to and
' total. Each list class has a FILL_ALL that takes the raw JSON text, reads the "Rows" element and
' reads every value by its position rather than by name. Changing the order of the values in the
' service response therefore shifts every column. The invoice list builds one
' cls_lanrera_PARTNER_FAKTURA per invoice, fills its article and tax-recap tables through
' INSERT_ARTIKAL and INSERT_REKAPITULACIJA_POREZA, then copies the headers into a summary table.
' The statement (IOS), warehouse and delivery-place lists each fill a single flat table.
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


''' <summary>
''' One invoice with its header, article lines, tax recap and totals. It is filled from outside by
''' cls_lanrera_PARTNER_FAKTURE.FILL_ALL.
''' </summary>
Public Class cls_lanrera_PARTNER_FAKTURA
    ''' <summary>
    ''' The str_ fields keep the text exactly as it came from the JSON, and FILL_ALL sets them
    ''' first. The matching var_ fields below hold the converted values and are derived from these.
    ''' </summary>
    Public str_BROJ_RACUNA As String
    Public str_DATUM_RACUNA As String
    Public str_DATUM_DOSPJECA As String
    Public str_DATUM_KNJIZENJA As String
    Public str_DATUM_ISPORUKE As String
    Public str_PARTNER As String
    Public str_PRIMATELJ As String
    Public str_SKLADISTE As String
    Public str_KOMERCIJALIST As String
    Public str_OPERATER As String
    Public str_UKUPNO_BEZ_POREZA As String
    Public str_UKUPNO_POREZ As String
    Public str_UKUPNO_IZNOS As String

    ''' <summary>
    ''' Converted header values, set from the str_ fields by FILL_ALL. The summary table rows and
    ''' the invoice lookup use these, not the text.
    ''' </summary>
    Public var_BROJ_RACUNA As String
    Public var_DATUM_RACUNA As Date
    Public var_DATUM_DOSPJECA As Date
    Public var_DATUM_KNJIZENJA As Date
    Public var_DATUM_ISPORUKE As Date
    Public var_PARTNER As String
    Public var_PRIMATELJ As String
    Public var_SKLADISTE As String
    Public var_KOMERCIJALIST As String
    Public var_OPERATER As String
    Public var_UKUPNO_BEZ_POREZA As Double
    Public var_UKUPNO_POREZ As Double
    Public var_UKUPNO_IZNOS As Double

    ''' <summary>
    ''' Each article line is stored twice in one row: 11 text columns first, then 11 typed var_
    ''' columns in the same order. INSERT_ARTIKAL passes its values in exactly this column order.
    ''' </summary>
    Public DTable_ARTIKLI As DataTable
    ''' <summary>
    ''' Tax recap rows use the same layout: four text columns followed by four typed columns.
    ''' </summary>
    Public DTable_POREZI As DataTable

    ''' <summary>
    ''' Both tables are created here, so they exist before any INSERT_ call. Adding or moving a
    ''' column requires the matching Rows.Add argument list to change with it.
    ''' </summary>
    Sub New()
        DTable_POREZI = New DataTable
        DTable_POREZI.Columns.Add("POREZ", Type.GetType("System.String"))
        DTable_POREZI.Columns.Add("POREZ_STOPA", Type.GetType("System.String"))
        DTable_POREZI.Columns.Add("OSNOVICA", Type.GetType("System.String"))
        DTable_POREZI.Columns.Add("IZNOS", Type.GetType("System.String"))
        DTable_POREZI.Columns.Add("var_POREZ", Type.GetType("System.String"))
        DTable_POREZI.Columns.Add("var_POREZ_STOPA", Type.GetType("System.Double"))
        DTable_POREZI.Columns.Add("var_OSNOVICA", Type.GetType("System.Double"))
        DTable_POREZI.Columns.Add("var_IZNOS", Type.GetType("System.Double"))

        ' The column order here must match the positional argument list in INSERT_ARTIKAL.
        DTable_ARTIKLI = New DataTable
        DTable_ARTIKLI.Columns.Add("RBR", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("ARTIKL", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("NAZIV", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("KOLICINA", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("JMJ", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("CIJENA", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("RABAT_STOPA", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("POREZ", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("POREZ_STOPA", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("IZNOS_BEZ_POREZA", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("IZNOS_MP_POREZ_I_POVNAK", Type.GetType("System.String"))

        ' var_RBR is Int32, so the line number sorts numerically, not as text.
        DTable_ARTIKLI.Columns.Add("var_RBR", Type.GetType("System.Int32"))
        DTable_ARTIKLI.Columns.Add("var_ARTIKL", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("var_NAZIV", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("var_KOLICINA", Type.GetType("System.Double"))
        DTable_ARTIKLI.Columns.Add("var_JMJ", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("var_CIJENA", Type.GetType("System.Double"))
        DTable_ARTIKLI.Columns.Add("var_RABAT_STOPA", Type.GetType("System.Double"))
        DTable_ARTIKLI.Columns.Add("var_POREZ", Type.GetType("System.String"))
        DTable_ARTIKLI.Columns.Add("var_POREZ_STOPA", Type.GetType("System.Double"))
        DTable_ARTIKLI.Columns.Add("var_IZNOS_BEZ_POREZA", Type.GetType("System.Double"))
        DTable_ARTIKLI.Columns.Add("var_IZNOS_MP_POREZ_I_POVNAK", Type.GetType("System.Double"))



    End Sub

    ''' <summary>
    ''' Adds one article line from a JSON array token whose 11 values come in a fixed order.
    ''' </summary>
    Public Sub INSERT_ARTIKAL(in_Token As JToken)
        ' Items are taken by index 0 to 10. A token with fewer values throws here, before any row
        ' is added.
        Dim str_RBR As String = in_Token.Item(0).ToString
        Dim str_ARTIKL As String = in_Token.Item(1).ToString
        Dim str_NAZIV As String = in_Token.Item(2).ToString
        Dim str_KOLICINA As String = in_Token.Item(3).ToString
        Dim str_JMJ As String = in_Token.Item(4).ToString
        Dim str_CIJENA As String = in_Token.Item(5).ToString
        Dim str_RABAT_STOPA As String = in_Token.Item(6).ToString
        Dim str_POREZ As String = in_Token.Item(7).ToString
        Dim str_POREZ_STOPA As String = in_Token.Item(8).ToString
        Dim str_IZNOS_BEZ_POREZA As String = in_Token.Item(9).ToString
        Dim str_IZNOS_MP_POREZ_I_POVNAK As String = in_Token.Item(10).ToString

        ' Dots become commas and spaces are trimmed before conversion, so "12.50" is handed on as
        ' "12,50". These changed strings, not the raw JSON text, go into the text columns. The
        ' name, article code and unit are left untouched.
        str_RBR = str_RBR.Replace(".", ",").Trim
        str_KOLICINA = str_KOLICINA.Replace(".", ",").Trim
        str_CIJENA = str_CIJENA.Replace(".", ",").Trim
        str_RABAT_STOPA = str_RABAT_STOPA.Replace(".", ",").Trim
        str_POREZ_STOPA = str_POREZ_STOPA.Replace(".", ",").Trim
        str_IZNOS_BEZ_POREZA = str_IZNOS_BEZ_POREZA.Replace(".", ",").Trim
        str_IZNOS_MP_POREZ_I_POVNAK = str_IZNOS_MP_POREZ_I_POVNAK.Replace(".", ",").Trim

        ' CInt accepts only numeric text. A value such as "abc" throws, so the line is not added.
        Dim var_RBR As Integer = CInt(str_RBR)
        Dim var_ARTIKL As String = str_ARTIKL
        Dim var_NAZIV As String = str_NAZIV
        ' Each numeric field goes through the same string-to-double helper, which receives the
        ' comma form prepared above.
        Dim var_KOLICINA As Double = mod_convert_data_STRING_To_DOUBLE(str_KOLICINA)
        Dim var_JMJ As String = str_JMJ
        Dim var_CIJENA As Double = mod_convert_data_STRING_To_DOUBLE(str_CIJENA)
        Dim var_RABAT_STOPA As Double = mod_convert_data_STRING_To_DOUBLE(str_RABAT_STOPA)
        Dim var_POREZ_STOPA As Double = mod_convert_data_STRING_To_DOUBLE(str_POREZ_STOPA)
        Dim var_POREZ As String = str_POREZ
        Dim var_IZNOS_BEZ_POREZA As Double = mod_convert_data_STRING_To_DOUBLE(str_IZNOS_BEZ_POREZA)
        Dim var_IZNOS_MP_POREZ_I_POVNAK As Double = mod_convert_data_STRING_To_DOUBLE(str_IZNOS_MP_POREZ_I_POVNAK)

        ' The first 11 arguments fill the text columns and the next 11 fill the var_ columns, in
        ' constructor order. The var_ARTIKL column receives str_ARTIKL, which holds the same value
        ' as var_ARTIKL.
        DTable_ARTIKLI.Rows.Add(str_RBR, str_ARTIKL, str_NAZIV, str_KOLICINA, str_JMJ, str_CIJENA, str_RABAT_STOPA, str_POREZ, str_POREZ_STOPA, str_IZNOS_BEZ_POREZA, str_IZNOS_MP_POREZ_I_POVNAK, var_RBR, str_ARTIKL, var_NAZIV, var_KOLICINA, var_JMJ, var_CIJENA, var_RABAT_STOPA, var_POREZ, var_POREZ_STOPA, var_IZNOS_BEZ_POREZA, var_IZNOS_MP_POREZ_I_POVNAK)

    End Sub

    ''' <summary>
    ''' Adds one tax-recap line from an array token with four values: tax label, rate, base and
    ''' amount.
    ''' </summary>
    Public Sub INSERT_REKAPITULACIJA_POREZA(in_Token As JToken)
        Dim str_POREZ As String = in_Token.Item(0).ToString
        Dim str_POREZ_STOPA As String = in_Token.Item(1).ToString
        Dim str_OSNOVICA As String = in_Token.Item(2).ToString
        Dim str_IZNOS As String = in_Token.Item(3).ToString


        ' The tax label is only trimmed, not dot-replaced, because it is text. The rate, base and
        ' amount get the same dot-to-comma step as the article figures.
        str_POREZ = str_POREZ.Trim
        str_POREZ_STOPA = str_POREZ_STOPA.Replace(".", ",").Trim
        str_OSNOVICA = str_OSNOVICA.Replace(".", ",").Trim
        str_IZNOS = str_IZNOS.Replace(".", ",").Trim

        ' The label's typed column goes through the Lanrera string converter, while the text
        ' column keeps the trimmed JSON text.
        Dim var_POREZ As String = mod_convert_data_Lanrera_STRING_To_STRING(str_POREZ)
        Dim var_POREZ_STOPA As Double = mod_convert_data_STRING_To_DOUBLE(str_POREZ_STOPA)
        Dim var_OSNOVICA As Double = mod_convert_data_STRING_To_DOUBLE(str_OSNOVICA)
        Dim var_IZNOS As Double = mod_convert_data_STRING_To_DOUBLE(str_IZNOS)

        ' Arguments follow the DTable_POREZI column order: four text values, then four typed
        ' values.
        DTable_POREZI.Rows.Add(str_POREZ, str_POREZ_STOPA, str_OSNOVICA, str_IZNOS, var_POREZ, var_POREZ_STOPA, var_OSNOVICA, var_IZNOS)

    End Sub

End Class
''' <summary>
''' The invoice list: parses the invoice JSON into cls_lanrera_PARTNER_FAKTURA objects, a flat
''' header table for display and running sums of the three totals.
''' </summary>
Public Class cls_lanrera_PARTNER_FAKTURE

    ''' <summary>
    ''' Keeps the last JSON text that parsed successfully; it is set only after the parse and the
    ''' "Rows" lookup have succeeded.
    ''' </summary>
    Public Raw_JSON_Full As String

    ''' <summary>
    ''' Held for callers; FILL_ALL does not read it.
    ''' </summary>
    Public Artikli_LANRERA_Obj As cls_lanrera_ARTIKLI
    ''' <summary>
    ''' Created with the object and cleared, not replaced, by each FILL_ALL. References taken
    ''' earlier will therefore see the new contents.
    ''' </summary>
    Public Primke_List As New List(Of cls_lanrera_PARTNER_FAKTURA)
    ''' <summary>
    ''' One row per invoice header, in the order the invoices appear in the JSON.
    ''' </summary>
    Public DTable_Primke As DataTable
    ''' <summary>
    ''' Set at the end of each FILL_ALL; it stays Nothing until the first call.
    ''' </summary>
    Public DView_Primke As DataView

    ''' <summary>
    ''' Sums of the invoice totals over every invoice in the last FILL_ALL. For example, two
    ''' invoices with bases 100 and 250 give Count_OSNOVICA 350.
    ''' </summary>
    Public Count_OSNOVICA As Double
    Public Count_PDV As Double
    Public Count_UKUPNO As Double


    ''' <summary>
    ''' Only the summary table's columns are defined here; its 13 columns must match the Rows.Add
    ''' call in FILL_ALL.
    ''' </summary>
    Sub New()
        DTable_Primke = New DataTable
        DTable_Primke.Columns.Add("BROJ_RACUNA", Type.GetType("System.String"))
        DTable_Primke.Columns.Add("DATUM_RACUNA", Type.GetType("System.DateTime"))
        DTable_Primke.Columns.Add("DATUM_DOSPJECA", Type.GetType("System.DateTime"))
        DTable_Primke.Columns.Add("DATUM_KNJIZENJA", Type.GetType("System.DateTime"))
        DTable_Primke.Columns.Add("DATUM_ISPORUKE", Type.GetType("System.DateTime"))
        DTable_Primke.Columns.Add("PARTNER", Type.GetType("System.String"))
        DTable_Primke.Columns.Add("PRIMATELJ", Type.GetType("System.String"))
        DTable_Primke.Columns.Add("SKLADISTE", Type.GetType("System.String"))
        DTable_Primke.Columns.Add("KOMERCIJALIST", Type.GetType("System.String"))
        DTable_Primke.Columns.Add("OPERATER", Type.GetType("System.String"))
        DTable_Primke.Columns.Add("UKUPNO_BEZ_POREZA", Type.GetType("System.Double"))
        DTable_Primke.Columns.Add("UKUPNO_POREZ", Type.GetType("System.Double"))
        DTable_Primke.Columns.Add("UKUPNO_IZNOS", Type.GetType("System.Double"))


    End Sub

    ''' <summary>
    ''' Rebuilds the list, the table, the totals and the view from one JSON response. The same
    ''' object can be refilled by calling it again.
    ''' </summary>
    Public Sub FILL_ALL(in_Raw_JSON_Full As String)
        ' A parse failure throws here, before anything is cleared, so the previous contents
        ' survive.
        Dim Json_Obj_PARENT As JObject = JObject.Parse(in_Raw_JSON_Full)

        ' For invoices, "Rows" is read as an object whose property names are invoice numbers. The
        ' other lists in this file read it as an array.
        Dim Json_Obj_Primke As JObject = Json_Obj_PARENT.GetValue("Rows")

        ' Stored only after parsing succeeded.
        Raw_JSON_Full = in_Raw_JSON_Full

        ' Cleared before the loop. If a later invoice fails to convert, the list holds the
        ' invoices read up to that point, while the table stays empty.
        Primke_List.Clear()
        DTable_Primke.Rows.Clear()

        ' First returns the first invoice property, or Nothing for an empty "Rows" object. In that
        ' case the loop is skipped and all totals end at zero.
        Dim Json_Primka As JToken = Json_Obj_Primke.First

        ' Walks sibling properties with Next until it returns Nothing after the last invoice.
        Do Until Json_Primka Is Nothing
            Dim Json_Primka_HEADER As JToken
            Dim Json_Primka_ARTIKLI As JToken
            Dim Json_Primka_REKAPITULACIJA_POREZA As JToken
            Dim Json_Primka_UKUPNO As JToken

            ' A fresh object per invoice, so its article and tax tables start empty.
            Dim New_Entry As New cls_lanrera_PARTNER_FAKTURA

            ' The invoice number is the property name, not a data field.
            New_Entry.str_BROJ_RACUNA = CType(Json_Primka, JProperty).Name

            ' First on a property gives its value: the invoice array whose items 0 to 8 are the
            ' header fields, 9 the articles, 10 the tax recap and 11 the totals.
            Json_Primka_HEADER = Json_Primka.First

            ' The header text is copied as-is; only the var_ fields below are converted.
            New_Entry.str_DATUM_RACUNA = Json_Primka_HEADER.Item(0).ToString
            New_Entry.str_DATUM_DOSPJECA = Json_Primka_HEADER.Item(1).ToString
            New_Entry.str_DATUM_KNJIZENJA = Json_Primka_HEADER.Item(2).ToString
            New_Entry.str_DATUM_ISPORUKE = Json_Primka_HEADER.Item(3).ToString
            New_Entry.str_PARTNER = Json_Primka_HEADER.Item(4).ToString
            New_Entry.str_PRIMATELJ = Json_Primka_HEADER.Item(5).ToString
            New_Entry.str_SKLADISTE = Json_Primka_HEADER.Item(6).ToString
            New_Entry.str_KOMERCIJALIST = Json_Primka_HEADER.Item(7).ToString
            New_Entry.str_OPERATER = Json_Primka_HEADER.Item(8).ToString

            ' var_BROJ_RACUNA is what Get_Primka_By_BROJ_RACUNA compares against, so a lookup must
            ' use the converted form of the number.
            New_Entry.var_BROJ_RACUNA = mod_convert_data_Lanrera_STRING_To_STRING(New_Entry.str_BROJ_RACUNA)
            ' The invoice date uses the date-time converter, while the three other dates use the
            ' date converter.
            New_Entry.var_DATUM_RACUNA = mod_convert_data_Lanrera_STRING_To_DATE_TIME(New_Entry.str_DATUM_RACUNA)
            New_Entry.var_DATUM_DOSPJECA = mod_convert_data_Lanrera_STRING_To_DATE(New_Entry.str_DATUM_DOSPJECA)
            New_Entry.var_DATUM_KNJIZENJA = mod_convert_data_Lanrera_STRING_To_DATE(New_Entry.str_DATUM_KNJIZENJA)
            New_Entry.var_DATUM_ISPORUKE = mod_convert_data_Lanrera_STRING_To_DATE(New_Entry.str_DATUM_ISPORUKE)
            New_Entry.var_PARTNER = mod_convert_data_Lanrera_STRING_To_STRING(New_Entry.str_PARTNER)
            New_Entry.var_PRIMATELJ = mod_convert_data_Lanrera_STRING_To_STRING(New_Entry.str_PRIMATELJ)
            New_Entry.var_SKLADISTE = mod_convert_data_Lanrera_STRING_To_STRING(New_Entry.str_SKLADISTE)
            New_Entry.var_KOMERCIJALIST = mod_convert_data_Lanrera_STRING_To_STRING(New_Entry.str_KOMERCIJALIST)
            New_Entry.var_OPERATER = mod_convert_data_Lanrera_STRING_To_STRING(New_Entry.str_OPERATER)


            ' Nested arrays are taken by position, like the header fields.
            Json_Primka_ARTIKLI = Json_Primka_HEADER.Item(9)
            Json_Primka_REKAPITULACIJA_POREZA = Json_Primka_HEADER.Item(10)
            Json_Primka_UKUPNO = Json_Primka_HEADER.Item(11)


            ' First on an empty array is Nothing, so an invoice without articles or without tax
            ' lines simply gets an empty table.
            Dim Json_Stavka_ARTIKAL As JToken = Json_Primka_ARTIKLI.First
            Dim Json_Stavka_POREZ As JToken = Json_Primka_REKAPITULACIJA_POREZA.First

            ' Each article token is handed to INSERT_ARTIKAL in JSON order, which also becomes the
            ' row order in DTable_ARTIKLI.
            Do Until Json_Stavka_ARTIKAL Is Nothing

                New_Entry.INSERT_ARTIKAL(Json_Stavka_ARTIKAL)

                Json_Stavka_ARTIKAL = Json_Stavka_ARTIKAL.Next
            Loop

            ' Tax recap lines are added in the same way after all articles.
            Do Until Json_Stavka_POREZ Is Nothing

                New_Entry.INSERT_REKAPITULACIJA_POREZA(Json_Stavka_POREZ)

                Json_Stavka_POREZ = Json_Stavka_POREZ.Next
            Loop

            ' The totals array holds base, tax and grand total in positions 0, 1 and 2.
            New_Entry.str_UKUPNO_BEZ_POREZA = Json_Primka_UKUPNO.Item(0).ToString
            New_Entry.str_UKUPNO_POREZ = Json_Primka_UKUPNO.Item(1).ToString
            New_Entry.str_UKUPNO_IZNOS = Json_Primka_UKUPNO.Item(2).ToString
            ' Unlike article lines, the str_ totals keep the raw JSON text. Only the value passed
            ' to the converter is dot-replaced, so "100.50" stays in str_UKUPNO_BEZ_POREZA and
            ' "100,50" is converted.
            New_Entry.var_UKUPNO_BEZ_POREZA = mod_convert_data_STRING_To_DOUBLE(New_Entry.str_UKUPNO_BEZ_POREZA.Replace(".", ",").Trim)
            New_Entry.var_UKUPNO_POREZ = mod_convert_data_STRING_To_DOUBLE(New_Entry.str_UKUPNO_POREZ.Replace(".", ",").Trim)
            New_Entry.var_UKUPNO_IZNOS = mod_convert_data_STRING_To_DOUBLE(New_Entry.str_UKUPNO_IZNOS.Replace(".", ",").Trim)

            ' Added only after all parts converted, so a failing invoice never enters the list.
            Primke_List.Add(New_Entry)

            ' Moves to the next invoice property.
            Json_Primka = Json_Primka.Next
        Loop

        ' Reset here, so the sums cover only this call's invoices and not earlier fills.
        Count_OSNOVICA = 0
        Count_PDV = 0
        Count_UKUPNO = 0

        ' The table and sums are built from the list after the parse loop, so every row uses the
        ' converted var_ values.
        For Each Stavka In Primke_List

            ' The 13 values follow the constructor's column order. Text and dates go through the
            ' APP_To_DB helpers, while the three totals are added as plain doubles.
            DTable_Primke.Rows.Add(mod_convert_data_APP_To_DB_Get_TEXT(Stavka.var_BROJ_RACUNA), mod_convert_data_APP_To_DB_Get_DATE(Stavka.var_DATUM_RACUNA), mod_convert_data_APP_To_DB_Get_DATE(Stavka.var_DATUM_DOSPJECA), mod_convert_data_APP_To_DB_Get_DATE(Stavka.var_DATUM_KNJIZENJA), mod_convert_data_APP_To_DB_Get_DATE(Stavka.var_DATUM_ISPORUKE), mod_convert_data_APP_To_DB_Get_TEXT(Stavka.var_PARTNER), mod_convert_data_APP_To_DB_Get_TEXT(Stavka.var_PRIMATELJ), mod_convert_data_APP_To_DB_Get_TEXT(Stavka.var_SKLADISTE), mod_convert_data_APP_To_DB_Get_TEXT(Stavka.var_KOMERCIJALIST), mod_convert_data_APP_To_DB_Get_TEXT(Stavka.var_OPERATER), Stavka.var_UKUPNO_BEZ_POREZA, Stavka.var_UKUPNO_POREZ, Stavka.var_UKUPNO_IZNOS)
            Count_OSNOVICA = Count_OSNOVICA + Stavka.var_UKUPNO_BEZ_POREZA
            Count_PDV = Count_PDV + Stavka.var_UKUPNO_POREZ
            Count_UKUPNO = Count_UKUPNO + Stavka.var_UKUPNO_IZNOS
        Next

        ' DefaultView is tied to DTable_Primke. Because the table is cleared and not replaced, the
        ' view stays the same object across calls.
        DView_Primke = DTable_Primke.DefaultView

    End Sub

    ''' <summary>
    ''' Returns the first invoice whose converted number equals the argument, or Nothing if none
    ''' does. The comparison uses var_BROJ_RACUNA, not str_BROJ_RACUNA.
    ''' </summary>
    Public Function Get_Primka_By_BROJ_RACUNA(in_BrojRacuna As String) As cls_lanrera_PARTNER_FAKTURA

        ' Stays Nothing when no invoice matches or the list is empty.
        Dim Return_Result As cls_lanrera_PARTNER_FAKTURA = Nothing

        For Each Primka In Primke_List
            If Primka.var_BROJ_RACUNA = in_BrojRacuna Then
                Return_Result = Primka
                Exit For
            End If
        Next

        Return Return_Result
    End Function

End Class
''' <summary>
''' An open-items statement for a partner: one row per document, with debit, credit and balance kept
''' both as text and as typed values, plus their sums.
''' </summary>
Public Class cls_lanrera_PARTNER_IOS

    Public Raw_JSON_Full As String

    Public DTable_IOS As DataTable

    ''' <summary>
    ''' Sums over all rows of the last FILL_ALL. Total_SALDO adds the row balances rather than
    ''' subtracting the two other totals. Rows with debit/credit/balance 100/40/60 and 20/0/20 give
    ''' 120, 40 and 80.
    ''' </summary>
    Public Total_DUG As Double = 0
    Public Total_POT As Double = 0
    Public Total_SALDO As Double = 0

    ''' <summary>
    ''' No table is created here; DTable_IOS is Nothing until FILL_ALL runs.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Builds a new DataTable on every call, so a reference held from an earlier call keeps
    ''' pointing at the old rows.
    ''' </summary>
    Public Sub FILL_ALL(in_Raw_JSON_Full As String)

        ' Stored before parsing, so it holds the new text even if the parse below throws.
        Raw_JSON_Full = in_Raw_JSON_Full

        ' Reset before the table is rebuilt, so a failed parse leaves the totals at zero.
        Total_DUG = 0
        Total_POT = 0
        Total_SALDO = 0

        ' The ten text columns keep the values as received. The six var_ columns after them hold
        ' the parsed dates and amounts.
        DTable_IOS = New DataTable
        DTable_IOS.Columns.Add("KONTO", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("PARTNER", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("BROJ_RACUNA", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("DATUM_RACUNA", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("DATUM_DOSPJECA", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("DATUM_ZADNJE_UPLATE", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("DUG", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("POT", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("SALDO", Type.GetType("System.String"))
        DTable_IOS.Columns.Add("OPIS", Type.GetType("System.String"))

        ' Only three of the four dates have typed columns; the invoice number, account and
        ' description stay text only.
        DTable_IOS.Columns.Add("var_DATUM_RACUNA", Type.GetType("System.DateTime"))
        DTable_IOS.Columns.Add("var_DATUM_DOSPJECA", Type.GetType("System.DateTime"))
        DTable_IOS.Columns.Add("var_DATUM_ZADNJE_UPLATE", Type.GetType("System.DateTime"))
        DTable_IOS.Columns.Add("var_DUG", Type.GetType("System.Double"))
        DTable_IOS.Columns.Add("var_POT", Type.GetType("System.Double"))
        DTable_IOS.Columns.Add("var_SALDO", Type.GetType("System.Double"))

        Dim str_KONTO As String
        Dim str_PARTNER As String
        Dim str_BROJ_RACUNA As String
        Dim str_DATUM_RACUNA As String
        Dim str_DATUM_DOSPJECA As String
        Dim str_DATUM_ZADNJE_UPLATE As String
        Dim str_DUG As String
        Dim str_POT As String
        Dim str_SALDO As String
        Dim str_OPIS As String

        Dim var_DATUM_RACUNA As DateTime
        Dim var_DATUM_DOSPJECA As DateTime
        Dim var_DATUM_ZADNJE_UPLATE As DateTime
        Dim var_DUG As Double
        Dim var_POT As Double
        Dim var_SALDO As Double

        ' "Rows" is an array here, one inner array per document.
        Dim Json_Obj_PARENT As JObject = JObject.Parse(Raw_JSON_Full)
        Dim Json_Obj_Rows As JArray = Json_Obj_PARENT.GetValue("Rows")

        ' An empty "Rows" array adds no rows and leaves all totals at zero.
        For I = 0 To Json_Obj_Rows.Count - 1

            ' Each JToken is passed straight to the string converter, and values are taken by
            ' position 0 to 9.
            str_KONTO = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(0))
            str_PARTNER = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(1))
            str_BROJ_RACUNA = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(2))
            str_DATUM_RACUNA = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(3))
            str_DATUM_DOSPJECA = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(4))
            str_DATUM_ZADNJE_UPLATE = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(5))
            str_DUG = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(6))
            str_POT = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(7))
            str_SALDO = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(8))
            str_OPIS = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(9))

            ' Dates are parsed from the converted text with the date converter, not the date-time
            ' one.
            var_DATUM_RACUNA = mod_convert_data_Lanrera_STRING_To_DATE(str_DATUM_RACUNA)
            var_DATUM_DOSPJECA = mod_convert_data_Lanrera_STRING_To_DATE(str_DATUM_DOSPJECA)
            var_DATUM_ZADNJE_UPLATE = mod_convert_data_Lanrera_STRING_To_DATE(str_DATUM_ZADNJE_UPLATE)
            ' Only the copy passed to the converter gets the dot-to-comma step. "1200.50" stays in
            ' the DUG column while var_DUG receives the value of "1200,50".
            var_DUG = mod_convert_data_STRING_To_DOUBLE(str_DUG.Replace(".", ",").Trim)
            var_POT = mod_convert_data_STRING_To_DOUBLE(str_POT.Replace(".", ",").Trim)
            var_SALDO = mod_convert_data_STRING_To_DOUBLE(str_SALDO.Replace(".", ",").Trim)

            ' Sixteen arguments in column order: ten texts, three dates, three doubles.
            DTable_IOS.Rows.Add(mod_convert_data_APP_To_DB_Get_TEXT(str_KONTO), mod_convert_data_APP_To_DB_Get_TEXT(str_PARTNER), mod_convert_data_APP_To_DB_Get_TEXT(str_BROJ_RACUNA), mod_convert_data_APP_To_DB_Get_TEXT(str_DATUM_RACUNA), mod_convert_data_APP_To_DB_Get_TEXT(str_DATUM_DOSPJECA), mod_convert_data_APP_To_DB_Get_TEXT(str_DATUM_ZADNJE_UPLATE), mod_convert_data_APP_To_DB_Get_TEXT(str_DUG), mod_convert_data_APP_To_DB_Get_TEXT(str_POT), mod_convert_data_APP_To_DB_Get_TEXT(str_SALDO), mod_convert_data_APP_To_DB_Get_TEXT(str_OPIS), mod_convert_data_APP_To_DB_Get_DATE(var_DATUM_RACUNA), mod_convert_data_APP_To_DB_Get_DATE(var_DATUM_DOSPJECA), mod_convert_data_APP_To_DB_Get_DATE(var_DATUM_ZADNJE_UPLATE), var_DUG, var_POT, var_SALDO)

            ' Totals are summed from the parsed doubles, so they match the var_ columns, not the
            ' text columns.
            Total_DUG = Total_DUG + var_DUG
            Total_POT = Total_POT + var_POT
            Total_SALDO = Total_SALDO + var_SALDO

        Next I

    End Sub





End Class
''' <summary>
''' The warehouse list: every field is kept as text in a table rebuilt on each FILL_ALL.
''' </summary>
Public Class cls_lanrera_SKLADISTA

    Public Raw_JSON_Full As String

    Public DTable_Artikli_SKLADISTA As DataTable


    Sub New()
    End Sub


    ''' <summary>
    ''' Replaces DTable_Artikli_SKLADISTA with a new table on each call; it stays Nothing before the
    ''' first call.
    ''' </summary>
    Public Sub FILL_ALL(in_Raw_JSON_Full As String)

        Raw_JSON_Full = in_Raw_JSON_Full

        ' Seven text columns, filled by position from items 0 to 6 of each row.
        DTable_Artikli_SKLADISTA = New DataTable
        DTable_Artikli_SKLADISTA.Columns.Add("SKLADISTE", Type.GetType("System.String"))
        DTable_Artikli_SKLADISTA.Columns.Add("NAZIV", Type.GetType("System.String"))
        DTable_Artikli_SKLADISTA.Columns.Add("MJESTO", Type.GetType("System.String"))
        DTable_Artikli_SKLADISTA.Columns.Add("ADRESA", Type.GetType("System.String"))
        DTable_Artikli_SKLADISTA.Columns.Add("GLN", Type.GetType("System.String"))
        DTable_Artikli_SKLADISTA.Columns.Add("EMAIL", Type.GetType("System.String"))
        DTable_Artikli_SKLADISTA.Columns.Add("LANRERA_LETAK", Type.GetType("System.String"))

        Dim str_SKLADISTE As String
        Dim str_NAZIV As String
        Dim str_MJESTO As String
        Dim str_ADRESA As String
        Dim str_GLN As String
        Dim str_EMAIL As String
        Dim str_LANRERA_LETAK As String

        Dim var_SKLADISTE As String
        Dim var_NAZIV As String
        Dim var_MJESTO As String
        Dim var_ADRESA As String
        Dim var_GLN As String
        Dim var_EMAIL As String
        Dim var_LANRERA_LETAK As String

        ' A parse failure throws after Raw_JSON_Full and the new empty table are already set.
        Dim Json_Obj_PARENT As JObject = JObject.Parse(Raw_JSON_Full)
        Dim Json_Obj_Rows As JArray = Json_Obj_PARENT.GetValue("Rows")

        ' One table row per element of the "Rows" array, in array order.
        For I = 0 To Json_Obj_Rows.Count - 1

            str_SKLADISTE = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(0))
            str_NAZIV = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(1))
            str_MJESTO = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(2))
            str_ADRESA = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(3))
            str_GLN = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(4))
            str_EMAIL = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(5))
            str_LANRERA_LETAK = mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(6))

            ' The var_ values are plain copies of the converted strings; no typed conversion takes
            ' place for warehouses.
            var_SKLADISTE = str_SKLADISTE
            var_NAZIV = str_NAZIV
            var_MJESTO = str_MJESTO
            var_ADRESA = str_ADRESA
            var_GLN = str_GLN
            var_EMAIL = str_EMAIL
            var_LANRERA_LETAK = str_LANRERA_LETAK

            ' Values are passed in column order, so SKLADISTE must stay first and LANRERA_LETAK
            ' last.
            DTable_Artikli_SKLADISTA.Rows.Add(var_SKLADISTE, var_NAZIV, var_MJESTO, var_ADRESA, var_GLN, var_EMAIL, var_LANRERA_LETAK)

        Next I

    End Sub


End Class
''' <summary>
''' The supplier's article list. An invoice import is handed it (Artikli_LANRERA_Obj) to match its
''' lines against; no member of it is read by the import, so it holds no more than that.
''' </summary>
Public Class cls_lanrera_ARTIKLI

    Sub New()
    End Sub

End Class
''' <summary>
''' The partner's delivery places, one row per place, all kept as text. Each row of "Rows" holds at
''' least 10 values in column order.
''' </summary>
Public Class cls_lanrera_PARTNER_DOSTAVNA_MJESTA

    Public Raw_JSON_Full As String

    Public DTable_Artikli_DOSTAVNA_MJESTA As DataTable


    Sub New()
    End Sub


    ''' <summary>
    ''' Like the warehouse list, this replaces the table with a new one on every call and stores the
    ''' raw JSON before parsing.
    ''' </summary>
    Public Sub FILL_ALL(in_Raw_JSON_Full As String)

        Raw_JSON_Full = in_Raw_JSON_Full

        ' Ten text columns whose order must match the ten positional values added per row below.
        DTable_Artikli_DOSTAVNA_MJESTA = New DataTable
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("PARTNER", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("PRIMATELJ", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("NAZIV", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("ADRESA", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("POSTA", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("MJESTO", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("DJELATNOST", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("KOMERCIJALIST", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("PLATIOC", Type.GetType("System.String"))
        DTable_Artikli_DOSTAVNA_MJESTA.Columns.Add("AUTORIZACIJA_OK", Type.GetType("System.String"))

        ' "Rows" is an array of value arrays; an empty array leaves the new table without rows.
        Dim Json_Obj_PARENT As JObject = JObject.Parse(Raw_JSON_Full)
        Dim Json_Obj_Rows As JArray = Json_Obj_PARENT.GetValue("Rows")

        For I = 0 To Json_Obj_Rows.Count - 1

            ' Read by position, as the other Lanrera lists are.
            DTable_Artikli_DOSTAVNA_MJESTA.Rows.Add(mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(0)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(1)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(2)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(3)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(4)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(5)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(6)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(7)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(8)), mod_convert_data_Lanrera_STRING_To_STRING(Json_Obj_Rows(I).Item(9)))

        Next I

    End Sub


End Class
