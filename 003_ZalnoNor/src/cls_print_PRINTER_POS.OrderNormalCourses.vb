Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Public Class cls_print_PRINTER_POS

#Region "MANAGEMENT - PRINT NARUDZBA"
    ''' <summary>
    ''' Prints one order, the entry at in_NarudzbaList_Index of In_ObjFull.NarudzbaList, as a
    ''' complete ticket: open the interface, reset, header, title, details, items, footer, feed,
    ''' cut, close. Any exception is logged and not rethrown, so the caller gets no sign that
    ''' printing failed.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA(ByVal In_ObjFull As cls_man_NARUDZBA_Full, ByVal in_NarudzbaList_Index As Integer)
        ' Everything from opening the interface to closing it sits in one Try. A failure at any
        ' step, including the list lookup before the interface is opened, goes to the handler
        ' below. The handler logs it and calls the close routine.
        Try


            ' The entry is taken by index from NarudzbaList. An index out of range throws here, so
            ' nothing reaches the printer and the handler logs the error. Each sub method looks
            ' the same entry up again from In_ObjFull and the same index, rather than receiving
            ' _Item.
            Dim _Item As cls_man_NARUDZBA_Item
            _Item = In_ObjFull.NarudzbaList(in_NarudzbaList_Index)

            '1
            StartOption_PRINT_INTERFACE_OPEN()

            '2
            API_PRINT_RESET()

            '4
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL = True Then
                ' The var_CONFIG_Print_NARUDZBA_HEADER_NORMAL setting picks one of the two header
                ' routines. Exactly one of them runs, right after the reset and before the title.
                MAIN_PRINT_HEADER_NORMAL()
            Else
                MAIN_PRINT_HEADER()
            End If

            '5
            If _Item.str_ACTION_TYPE = str_LogOrders_INSERT Then
                ' NASLOV_BOLD only picks the font for the title. An INSERT action prints the
                ' single order caption. Every other action type prints the two cancellation
                ' captions.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD Then
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NARUDZBA)
                Else
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_NARUDZBA)
                End If
            Else
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD Then
                    ' The cancellation title is two separate centred lines in the same font, so
                    ' each caption is centred on its own.
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_1)
                    API_PRINT_BOLD_2_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_2)
                Else
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_1)
                    API_PRINT_NORMAL_Centered(str_PRINT_Caption_NARUDZBA_CANCEL_2)
                End If
            End If

            '6
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_UKUPNI Then
                ' A number of 0 is not printed even when the option is on.
                If _Item.Broj_Total <> 0 Then
                    ' The & operator turns the number into text, giving the label, one space and
                    ' the number. For example, a Broj_Total of 15 prints the label followed by "
                    ' 15".
                    API_PRINT_BOLD_1_Centered(str_PRINT_SYS_BROJ & " " & _Item.Broj_Total)
                End If
            End If
            '11
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_DNEVNI Then
                ' The daily number follows the same rule as the total number above: it needs its
                ' own option on and a value other than 0. Both lines can print, total first.
                If _Item.Broj_Dnevni <> 0 Then
                    API_PRINT_BOLD_1_Centered(str_PRINT_DNEVNI_BROJ & " " & _Item.Broj_Dnevni)
                End If
            End If


            ' This line and the footer below follow the receipt settings
            ' (varConfig_IZGLED_RACUNA), not the order-ticket settings, so changing the ticket
            ' layout leaves them as they are.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KASA Then
                ' In Visual Basic a Kasa_Name of Nothing compares equal to "". So a missing name
                ' is skipped the same way as an empty one.
                If _Item.Kasa_Name <> "" Then
                    API_PRINT_NORMAL(str_PRINT_KASA & " " & _Item.Kasa_Name)
                End If
            End If


            '7
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE = 1 Then
                ' This setting is a number, not a flag. 1 prints the line in normal font, 2 prints
                ' it in bold 1, and any other value prints nothing. The name is not checked for
                ' empty text, so the label can print on its own.
                API_PRINT_NORMAL(str_PRINT_MJESTO_IZDAVANJA & " " & _Item.MjestoIzdavanja_Name)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE = 2 Then
                API_PRINT_BOLD_1(str_PRINT_MJESTO_IZDAVANJA & " " & _Item.MjestoIzdavanja_Name)
            End If

            '8
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 1 Then
                ' Same 1/2/other scheme as the delivery location. The waiter mark has no empty
                ' check, so only the option decides whether the line appears.
                API_PRINT_NORMAL(str_PRINT_KONOBAR_OZNAKA & " " & _Item.Konobar_Oznaka)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 2 Then
                API_PRINT_BOLD_1(str_PRINT_KONOBAR_OZNAKA & " " & _Item.Konobar_Oznaka)
            End If
            '8a
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 1 Then
                ' The waiter name follows the same 1 normal, 2 bold, otherwise hidden scheme. It
                ' is independent of the mark, so both lines, either one, or neither can print.
                API_PRINT_NORMAL(str_PRINT_KONOBAR_NAME & " " & _Item.Konobar_Name)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 2 Then
                API_PRINT_BOLD_1(str_PRINT_KONOBAR_NAME & " " & _Item.Konobar_Name)
            End If

            '9
            If _Item.Stol_Name <> "" Then
                ' The table line needs both a non-empty Stol_Name and a SHOW_STOL value of 1 or 2.
                ' A value of 0 hides it even when a table name exists.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 1 Then
                    API_PRINT_NORMAL(str_PRINT_STOL_NAZIV & " " & _Item.Stol_Name)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 2 Then
                    API_PRINT_BOLD_1(str_PRINT_STOL_NAZIV & " " & _Item.Stol_Name)
                End If
            End If

            'NEW - 20.09.2023
            If _Item.Stol_Number = varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_BROJ Then
                ' The extra text prints only when Stol_Number equals the configured specific
                ' number and the configured text is not empty. It comes before the date line.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT <> "" Then
                    ' A blank line before and after sets the extra text apart from the surrounding
                    ' lines.
                    API_PRINT_NORMAL_Enter()
                    ' 1 is normal, 2 is bold 1 and 3 is bold 2. Any other value falls back to
                    ' normal font, so a bad setting still prints the text. Each variant is
                    ' multiline and centred, so long text wraps.
                    Select Case varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT
                        Case 1
                            API_PRINT_NORMAL_Multiline_Centered(varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT)
                        Case 2
                            API_PRINT_BOLD_1_Multiline_Centered(varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT)
                        Case 3
                            API_PRINT_BOLD_2_Multiline_Centered(varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT)
                        Case Else
                            API_PRINT_NORMAL_Multiline_Centered(varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT)
                    End Select
                    API_PRINT_NORMAL_Enter()
                End If
            End If

            '10
            API_PRINT_NORMAL(str_PRINT_NADNEVAK & " " & _
                                  _Item.Vrijeme.ToString("dd.MM.yyyy" & " " & "HH:mm"))

            '11
            API_PRINT_NORMAL_Line_Full()

            'Slijede GL
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                ' The four branches cover each True/False combination of STAVKE_2_REDA and
                ' SHOW_CIJENA, so one column header is printed. Each header matches the item
                ' layout of the same combination in the sub methods. One row with prices prints
                ' name, price, quantity and amount as four columns.
                API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                ' The two-row priced layout puts the name caption on its own line, then price,
                ' quantity and amount right-aligned beneath it, matching the item lines.
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                ' Without prices only name and quantity appear. Here they share one line, name on
                ' the left and quantity on the right.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                ' Two rows without prices: the name caption on one line, then the quantity caption
                ' right-aligned on the next.
                API_PRINT_NORMAL(str_PRINT_GR_HEAD_NAZIV_ARTIKLA)
                API_PRINT_NORMAL_RightAlign(str_PRINT_GR_HEAD_KOL)
            End If
            ' This rule closes the column header. Item lines, or the course sections, follow
            ' directly below it.
            API_PRINT_NORMAL_Line_Full()
            ' Only the INSERT action honours FORMAT_ISPISA. Every other action type is printed as
            ' a cancellation and always uses the plain item list, never grouped by course.
            If _Item.str_ACTION_TYPE = str_LogOrders_INSERT Then
                ' Only 0, 1, 2 and 4 are handled here. Any other value, 3 included, prints the
                ' header and column titles with no item lines and no total.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = 0 Then
                    ' non slijed print
                    MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_NORMAL(In_ObjFull, in_NarudzbaList_Index)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = 1 Then
                    ' slijed print
                    MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_SLIJEDOVI(In_ObjFull, in_NarudzbaList_Index)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = 2 Then
                    ' VEZANE porudzbine
                    MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_VEZANE(In_ObjFull, in_NarudzbaList_Index)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = 4 Then
                    ' VEZANE porudzbine po slijedovima
                    MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_VEZANE_SLIJEDOVI(In_ObjFull, in_NarudzbaList_Index)
                End If
            Else
                ' Cancellations go to the plain list whatever FORMAT_ISPISA holds. The plain list
                ' also prints its own total when prices are shown.
                MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_NORMAL(In_ObjFull, in_NarudzbaList_Index)
            End If

            ' This caption is printed only when prices are shown.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA Then
                ' Two blank lines separate the total from the caption. The multiline call wraps
                ' the caption if it is wider than the paper.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Multiline_Centered(str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN)
            End If


            ' The extra bottom space is three blank lines. It is added before the footer, not
            ' after it.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_EXTRA_SPACE_ON_BOTTOM Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Enter()
            End If


            '8.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' A blank line precedes the footer. Like the cash-register line, it is governed by
                ' the receipt settings.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            '9
            API_PRINT_NORMAL_Enter_Feed()

            '10
            API_PRINT_REZAC()

            '11
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception

            ' The numeric prefix marks where in the error log this failure came from.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("474200038" & vbNewLine & ex.ToString)

            ' The interface is closed on failure as well as on success. API_PRINT_REZAC is skipped
            ' here, so a ticket that fails part way is left uncut.
            StartOption_PRINT_INTERFACE_CLOSE()

        End Try
    End Sub

    ''' <summary>
    ''' Lists every row of ArticleDTable in table order. The columns ar_naziv, ns_napomena,
    ''' ns_kolicina, ns_ar_cijena and ns_iznos must exist. Opening the interface, cutting and
    ''' closing are left to the caller.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_NORMAL(ByVal In_ObjFull As cls_man_NARUDZBA_Full, ByVal in_NarudzbaList_Index As Integer)
        ' The entry is fetched again by index. This method has no Try of its own, so any exception
        ' here or in the loop reaches the caller. When the caller is
        ' MAIN_PRINT_MANAGEMENT_NARUDZBA, its handler logs it and no cut is made.
        Dim _Item As cls_man_NARUDZBA_Item
        _Item = In_ObjFull.NarudzbaList(in_NarudzbaList_Index)

        ' These locals are overwritten for every row before use, so no value carries from one row
        ' to the next.
        Dim _AR_NAZIV As String
        Dim _NS_NAPOMENA As String
        Dim _NS_KOLICINA As Double
        Dim _AR_CIJENA As Double
        Dim _NS_IZNOS As Double

        ' Rows print in DataTable order. An empty table prints no item lines, but the total still
        ' follows when prices are shown.
        For Each row As DataRow In _Item.ArticleDTable.Rows

            ' DataRow.Item with a column name throws an ArgumentException when the column does not
            ' exist. A table without these five columns therefore stops the whole ticket at its
            ' first row.
            _AR_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("ar_naziv"))
            _NS_NAPOMENA = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("ns_napomena"))
            ' Quantity, price and amount are read as Double and printed with the same
            ' "####,##0.00" pattern. A quantity of 0.5 appears as "0.50" under the current
            ' culture's separators.
            _NS_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ns_kolicina"))
            _AR_CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ns_ar_cijena"))
            _NS_IZNOS = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ns_iznos"))
            ' In both priced layouts the item is printed in normal font. FONT_STAVKI and
            ' STAVKE_VISE_LINIJA apply only when prices are hidden.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                ' With "####,##0.00" the separators come from the current culture. For example
                ' 1234.5 prints as "1,234.50" or "1.234,50", and a quantity of 2 prints as "2.00".
                API_PRINT_NORMAL_4_Columns(_AR_NAZIV, _AR_CIJENA.ToString("####,##0.00"), _NS_KOLICINA.ToString("####,##0.00"), _NS_IZNOS.ToString("####,##0.00"))
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                ' Two-row priced item: the name on its own line in normal font, then price,
                ' quantity and amount right-aligned on the next line. This matches the header
                ' printed above.
                API_PRINT_NORMAL(_AR_NAZIV)
                API_PRINT_NORMAL_3_Columns_RightAlign(_AR_CIJENA.ToString("####,##0.00"), _NS_KOLICINA.ToString("####,##0.00"), _NS_IZNOS.ToString("####,##0.00"))
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                '2
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA Then
                    ' 2 is bold 1, 3 is bold 2, and any other value is normal font.
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                        ' With STAVKE_VISE_LINIJA set, the Multiline_Left variant is used, so a
                        ' long name wraps instead of being cut off to fit the quantity. The same
                        ' 2/3/other font choice applies in both branches.
                        API_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                        API_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                    End If
                Else
                    ' Without STAVKE_VISE_LINIJA, the single-line variant puts the name and
                    ' quantity on one line. FONT_STAVKI again selects bold 1, bold 2 or normal.
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                        API_PRINT_BOLD_1_LeftAndRight_Smart(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                        API_PRINT_BOLD_2_LeftAndRight_Smart(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_LeftAndRight_Smart(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                    End If
                End If
            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                ' Two rows without prices: the name line, then the quantity right-aligned on its
                ' own line. Both use the same font, chosen by FONT_STAVKI.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA Then
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                        ' The Multiline variants wrap a long name over several lines before the
                        ' right-aligned quantity.
                        API_PRINT_BOLD_1_Multiline(_AR_NAZIV)
                        API_PRINT_BOLD_1_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                        API_PRINT_BOLD_2_Multiline(_AR_NAZIV)
                        API_PRINT_BOLD_2_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_Multiline(_AR_NAZIV)
                        API_PRINT_NORMAL_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                    End If
                Else
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                        ' The plain variants print the name as a single line in the chosen font,
                        ' then the quantity on the next line.
                        API_PRINT_BOLD_1(_AR_NAZIV)
                        API_PRINT_BOLD_1_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                        API_PRINT_BOLD_2(_AR_NAZIV)
                        API_PRINT_BOLD_2_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL(_AR_NAZIV)
                        API_PRINT_NORMAL_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                    End If
                End If
            End If
            '3
            If _NS_NAPOMENA <> "" Then
                ' The note is prefixed with "----  " and printed after the item's own lines,
                ' whatever the layout. FONT_STAVKI always sets its font, so in priced layouts a
                ' normal-font item can carry a bold note.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                    API_PRINT_BOLD_1_Multiline("----  " & _NS_NAPOMENA)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                    API_PRINT_BOLD_2_Multiline("----  " & _NS_NAPOMENA)
                Else
                    API_PRINT_NORMAL_Multiline("----  " & _NS_NAPOMENA)
                End If
            End If
        Next row

        '5
        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA Then
            ' The rule separates the last item or note from the bold total line.
            API_PRINT_NORMAL_Line_Full()
            ' The total is taken from Total_Ukupno and is not added up from the ns_iznos values
            ' printed above.
            API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO, _Item.Total_Ukupno.ToString("####,##0.00"))
        End If
    End Sub

    ''' <summary>
    ''' Groups items by course. Each table returned by Get_Slijedovi_DSet becomes one section,
    ''' printed in table order, with the table name as its caption. If there are no tables, only the
    ''' total is printed, and only when prices are shown.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_SLIJEDOVI(ByVal In_ObjFull As cls_man_NARUDZBA_Full, ByVal in_NarudzbaList_Index As Integer)
        Dim _Item As cls_man_NARUDZBA_Item
        _Item = In_ObjFull.NarudzbaList(in_NarudzbaList_Index)

        ' The grouped tables are taken once from the item. Their order in the DataSet sets the
        ' order of the printed sections.
        Dim _DataSet As DataSet = _Item.Get_Slijedovi_DSet()

        Dim _AR_NAZIV As String
        Dim _NS_NAPOMENA As String
        Dim _NS_KOLICINA As Double
        Dim _AR_CIJENA As Double
        Dim _NS_IZNOS As Double

        ' The table count is read once. With 0 tables the loop body never runs, so no captions or
        ' rules print.
        Dim _Slijedovi_Count As Integer = _DataSet.Tables.Count
        Dim _Slijed_Naziv As String = ""
        For i As Integer = 0 To _Slijedovi_Count - 1
            ' The table name is used directly as the section caption. Only the one reserved name
            ' below is replaced.
            _Slijed_Naziv = _DataSet.Tables(i).TableName
            ' A table with this name holds the items that have no course. It is printed under the
            ' caption Str_PRINT_NEDEFINIRANI_SLIJED instead of its table name.
            If _Slijed_Naziv = "BPOS_empty_table" Then
                _Slijed_Naziv = Str_PRINT_NEDEFINIRANI_SLIJED
            End If
            ' Each section opens with a blank line, a rule, the centred course name and another
            ' rule. Two tables give two such blocks, one after the other.
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(_Slijed_Naziv)
            API_PRINT_NORMAL_Line_Full()

            ' A table with no rows still prints its caption and both rules.
            For Each row As DataRow In _DataSet.Tables(i).Rows

                ' Every table in the DataSet must carry the same five columns as the plain list. A
                ' missing column throws ArgumentException and ends the ticket there.
                _AR_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("ar_naziv"))
                _NS_NAPOMENA = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("ns_napomena"))
                _NS_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ns_kolicina"))
                _AR_CIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ns_ar_cijena"))
                _NS_IZNOS = mod_convert_data_DB_To_APP_Get_DOUBLE(row.Item("ns_iznos"))
                ' The layout choice for each item repeats the plain list exactly, so grouped and
                ' plain tickets print items the same way.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                    API_PRINT_NORMAL_4_Columns(_AR_NAZIV, _AR_CIJENA.ToString("####,##0.00"), _NS_KOLICINA.ToString("####,##0.00"), _NS_IZNOS.ToString("####,##0.00"))
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                    API_PRINT_NORMAL(_AR_NAZIV)
                    API_PRINT_NORMAL_3_Columns_RightAlign(_AR_CIJENA.ToString("####,##0.00"), _NS_KOLICINA.ToString("####,##0.00"), _NS_IZNOS.ToString("####,##0.00"))
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                    '2
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA Then
                        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                            ' With multiline enabled, the name wraps on the left and the quantity
                            ' stays on the right, in the font chosen by FONT_STAVKI.
                            API_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                            API_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                        End If
                    Else
                        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                            API_PRINT_BOLD_1_LeftAndRight_Smart(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                            API_PRINT_BOLD_2_LeftAndRight_Smart(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_LeftAndRight_Smart(_AR_NAZIV, _NS_KOLICINA.ToString("####,##0.00"))
                        End If
                    End If
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA Then
                        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                            ' Two rows without prices: the wrapped name, then the right-aligned
                            ' quantity, both in bold 1 for FONT_STAVKI 2.
                            API_PRINT_BOLD_1_Multiline(_AR_NAZIV)
                            API_PRINT_BOLD_1_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                            API_PRINT_BOLD_2_Multiline(_AR_NAZIV)
                            API_PRINT_BOLD_2_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL_Multiline(_AR_NAZIV)
                            API_PRINT_NORMAL_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                        End If
                    Else
                        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                            ' Without multiline, the name is printed as a single line, then the
                            ' quantity right-aligned below it.
                            API_PRINT_BOLD_1(_AR_NAZIV)
                            API_PRINT_BOLD_1_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                            API_PRINT_BOLD_2(_AR_NAZIV)
                            API_PRINT_BOLD_2_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                        Else
                            API_PRINT_NORMAL(_AR_NAZIV)
                            API_PRINT_NORMAL_RightAlign(_NS_KOLICINA.ToString("####,##0.00"))
                        End If
                    End If
                End If
                '3
                If _NS_NAPOMENA <> "" Then
                    ' The course's item notes use the same "----  " prefix and FONT_STAVKI font as
                    ' in the plain list.
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                        API_PRINT_BOLD_1_Multiline("----  " & _NS_NAPOMENA)
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                        API_PRINT_BOLD_2_Multiline("----  " & _NS_NAPOMENA)
                    Else
                        API_PRINT_NORMAL_Multiline("----  " & _NS_NAPOMENA)
                    End If
                End If
            Next row

            ' Each section ends with its own rule. With prices shown, the rule at the end of the
            ' method then prints a second one right above the total.
            API_PRINT_NORMAL_Line_Full()
        Next

        '5
        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA Then
            ' The total is Total_Ukupno for the whole order. It is printed once after all sections
            ' and is not split per course or summed from the rows.
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO, _Item.Total_Ukupno.ToString("####,##0.00"))
        End If

    End Sub

#End Region

End Class
