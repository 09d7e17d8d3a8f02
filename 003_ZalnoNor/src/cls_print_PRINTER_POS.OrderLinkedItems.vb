' Prints the article lines of one order from a full order to a POS printer, then may append the
' articles of the other orders in that full order under a linked-orders heading. Two entry points
' exist. MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_VEZANE prints the order's ArticleDTable rows as one
' flat list. MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_VEZANE_SLIJEDOVI prints the rows grouped under one
' heading per table of the DataSet returned by Get_Slijedovi_DSet. Both methods choose the layout
' from flags in varConfig_IZGLED_NARUDZBE and send every line through the class's API_PRINT_*
' routines, so output order is call order. Both decide which other orders count as linked by the
' issuing place ID and two modKonobar lookup functions.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports BarcodeControl
Partial Public Class cls_print_PRINTER_POS
    '===============================================================================================================
    '===============================================================================================================
    '===============================================================================================================

    'PRINT 3 kompaktni

    '===============================================================================================================
    '===============================================================================================================
    '===============================================================================================================

    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_VEZANE(ByVal In_ObjFull As cls_man_NARUDZBA_Full, ByVal in_NarudzbaList_Index As Integer)

        ' The index is used without a range check. The selected order is later told apart from the
        ' other entries of the same NarudzbaList only by its MjestoIzdavanja_ID, not by its
        ' position.
        Dim in_NarudzbaObject As cls_man_NARUDZBA_Item
        in_NarudzbaObject = In_ObjFull.NarudzbaList.Item(in_NarudzbaList_Index)

        '============================================
        Dim str_art_naziv As String
        ' These five locals are declared once and reused by the linked-order loop further down.
        ' Each row overwrites all five before any print call, so no value carries over from one
        ' row to the next.
        Dim str_napomena As String
        Dim dbl_kolicina As Double
        Dim dbl_ar_cijena As Double
        Dim dbl_iznos As Double

        '============================================
        For Each row As DataRow In in_NarudzbaObject.ArticleDTable.Rows


            ' Every row must supply the columns ar_naziv, ns_napomena, ns_kolicina, ns_ar_cijena
            ' and ns_iznos, read through the mod_convert_data_DB_To_APP helpers. Price and amount
            ' are read even in the layouts that print only the quantity.
            str_art_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row("ar_naziv"))
            str_napomena = mod_convert_data_DB_To_APP_Get_TEXT(row("ns_napomena"))
            dbl_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_kolicina"))
            dbl_ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_ar_cijena"))
            dbl_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_iznos"))


            ' The four branches cover every combination of STAVKE_2_REDA and SHOW_CIJENA. The
            ' format "####,##0.00" gives two decimals and a group separator, so 1234.5 prints as
            ' 1,234.50 and 0 prints as 0.00 under an invariant-style culture. The separator
            ' characters follow the current culture.
            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                ' One row with four columns, in this order: name, unit price, quantity, amount.
                ' The price comes before the quantity, so the column headings printed elsewhere
                ' must use the same order.
                API_PRINT_NORMAL_4_Columns(str_art_naziv, dbl_ar_cijena.ToString("####,##0.00"), dbl_kolicina.ToString("####,##0.00"), dbl_iznos.ToString("####,##0.00"))

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                ' Two-row price layout: the name goes on a line by itself, then price, quantity
                ' and amount are right-aligned on the next line.
                API_PRINT_NORMAL(str_art_naziv)
                API_PRINT_NORMAL_3_Columns_RightAlign(dbl_ar_cijena.ToString("####,##0.00"), dbl_kolicina.ToString("####,##0.00"), dbl_iznos.ToString("####,##0.00"))

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then

                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA = True Then 'kolicina+cijena desno

                    ' FONT_STAVKI value 2 selects the BOLD_1 routines and 3 selects BOLD_2. Any
                    ' other value, including 0 or an unexpected number, falls back to the normal
                    ' font. With prices hidden, the quantity is the only number printed.
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then 'BOLD 1
                        API_PRINT_BOLD_1_LeftAndRight_Smart_Multiline_Left(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then 'BOLD 2
                        API_PRINT_BOLD_2_LeftAndRight_Smart_Multiline_Left(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_LeftAndRight_Smart_Multiline_Left(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    End If

                Else 'kolicina+cijena u istoj liniji pored art

                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then 'BOLD 1
                        API_PRINT_BOLD_1_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then 'BOLD 2
                        API_PRINT_BOLD_2_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    End If

                End If

            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                ' Two-row layout without prices: the name is printed with the wrapping routine,
                ' and the quantity goes right-aligned on a separate line beneath it.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA = True Then 'kolicina+cijena desno

                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then 'BOLD 1
                        API_PRINT_BOLD_1_Multiline(str_art_naziv)
                        API_PRINT_BOLD_1_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then 'BOLD 2
                        API_PRINT_BOLD_2_Multiline(str_art_naziv)
                        API_PRINT_BOLD_2_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_Multiline(str_art_naziv)
                        API_PRINT_NORMAL_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    End If

                Else 'kolicina+cijena u istoj liniji na kraj
                    ' Same two-line shape as above, but the name is sent through the plain routine
                    ' of the chosen font instead of the Multiline one.
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then 'BOLD 1
                        API_PRINT_BOLD_1(str_art_naziv)
                        API_PRINT_BOLD_1_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then 'BOLD 2
                        API_PRINT_BOLD_2(str_art_naziv)
                        API_PRINT_BOLD_2_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL(str_art_naziv)
                        API_PRINT_NORMAL_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    End If

                End If

            End If

            ' The note prints only when the converted text is not empty. It carries a "----  "
            ' prefix, uses the same font as its article, and goes through the Multiline routine so
            ' that long notes can span several lines.
            If str_napomena <> "" Then

                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                    API_PRINT_BOLD_1_Multiline("----  " + str_napomena)
                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                    API_PRINT_BOLD_2_Multiline("----  " + str_napomena)
                Else
                    API_PRINT_NORMAL_Multiline("----  " + str_napomena)
                End If

            End If
        Next

        ' The total is taken from the order's Total_Ukupno, not summed from the rows printed
        ' above, so it shows whatever the order object holds.
        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO, in_NarudzbaObject.Total_Ukupno.ToString("####,##0.00"))
            API_PRINT_NORMAL_Enter()
        End If



        Dim bool_GET_MJESTO_VEZANO As Boolean
        ' The linked section depends on the selected order's place passing
        ' modKonobar_Get_MJESTO_IZDAVANJA_VEZANO_ISPIS. Each other order's place is then checked
        ' with a different function, modKonobar_Get_MJESTO_IZDAVANJA_VEZANO.
        bool_GET_MJESTO_VEZANO = modKonobar_Get_MJESTO_IZDAVANJA_VEZANO_ISPIS(in_NarudzbaObject.MjestoIzdavanja_ID)
        If bool_GET_MJESTO_VEZANO = True Then
            ' With a single order there is nothing else to append, so the method leaves before the
            ' heading is printed. With two or more orders the heading is printed even if none of
            ' them passes the checks below.
            If In_ObjFull.NarudzbaList.Count = 1 Then Exit Sub

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(Str_PRINT_VEZANE_NARUDZBE)
            Dim obj As cls_man_NARUDZBA_Item
            For Each obj In In_ObjFull.NarudzbaList

                ' Orders are skipped by place ID, not by identity. Besides the selected order
                ' itself, any other order with the same MjestoIzdavanja_ID is also left out of the
                ' linked section.
                If in_NarudzbaObject.MjestoIzdavanja_ID <> obj.MjestoIzdavanja_ID Then

                    If modKonobar_Get_MJESTO_IZDAVANJA_VEZANO(obj.MjestoIzdavanja_ID) = True Then

                        ' Each qualifying linked order gets its place name centered between two
                        ' full-width lines. No total is printed for linked orders in this method,
                        ' whatever SHOW_CIJENA says.
                        API_PRINT_NORMAL_Line_Full()
                        API_PRINT_NORMAL_Centered(obj.MjestoIzdavanja_Name)
                        API_PRINT_NORMAL_Line_Full()


                        '============================================
                        For Each row As DataRow In obj.ArticleDTable.Rows

                            ' This reuses the five locals declared for the selected order. Safe
                            ' here because the selected order's rows are fully printed before this
                            ' loop begins.
                            str_art_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row("ar_naziv"))
                            str_napomena = mod_convert_data_DB_To_APP_Get_TEXT(row("ns_napomena"))
                            dbl_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_kolicina"))
                            dbl_ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_ar_cijena"))
                            dbl_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_iznos"))


                            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                                API_PRINT_NORMAL_4_Columns(str_art_naziv, dbl_ar_cijena.ToString("####,##0.00"), dbl_kolicina.ToString("####,##0.00"), dbl_iznos.ToString("####,##0.00"))

                            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                                API_PRINT_NORMAL(str_art_naziv)
                                API_PRINT_NORMAL_3_Columns_RightAlign(dbl_ar_cijena.ToString("####,##0.00"), dbl_kolicina.ToString("####,##0.00"), dbl_iznos.ToString("####,##0.00"))

                            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then

                                ' Linked rows pick their font from FONT_STAVKI_VEZANE rather than
                                ' FONT_STAVKI, with the same mapping: 2 gives BOLD_1, 3 gives
                                ' BOLD_2, anything else gives normal.
                                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 2 Then 'BOLD 1
                                    API_PRINT_BOLD_1_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 3 Then 'BOLD 2
                                    API_PRINT_BOLD_2_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                                Else
                                    API_PRINT_NORMAL_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                                End If

                            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then

                                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 2 Then 'BOLD 1
                                    API_PRINT_BOLD_1(str_art_naziv)
                                    API_PRINT_BOLD_1_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 3 Then 'BOLD 2
                                    API_PRINT_BOLD_2(str_art_naziv)
                                    API_PRINT_BOLD_2_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                                Else
                                    API_PRINT_NORMAL(str_art_naziv)
                                    API_PRINT_NORMAL_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                                End If

                            End If

                            ' Notes of linked rows follow FONT_STAVKI_VEZANE, so they match the
                            ' font of their linked article line.
                            If str_napomena <> "" Then

                                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 2 Then
                                    API_PRINT_BOLD_1_Multiline("----  " + str_napomena)
                                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 3 Then
                                    API_PRINT_BOLD_2_Multiline("----  " + str_napomena)
                                Else
                                    API_PRINT_NORMAL_Multiline("----  " + str_napomena)
                                End If

                            End If
                        Next


                    End If

                End If


            Next
        End If


    End Sub


    ''' <summary>
    ''' Works like the method above, but the selected order and each linked order print their rows
    ''' grouped by the tables of their Get_Slijedovi_DSet result. Each group gets its own heading
    ''' and closing line, and each linked order shown here gets its own total when prices are shown.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_NARUDZBA_SUB_VEZANE_SLIJEDOVI(ByVal In_ObjFull As cls_man_NARUDZBA_Full, ByVal in_NarudzbaList_Index As Integer)

        Dim in_NarudzbaObject As cls_man_NARUDZBA_Item
        in_NarudzbaObject = In_ObjFull.NarudzbaList.Item(in_NarudzbaList_Index)

        Dim ds_Slijed_Article As DataSet
        ' The DataSet is built once for the selected order. If it holds no tables, no article
        ' lines print, and only the total and the linked section can follow.
        ds_Slijed_Article = in_NarudzbaObject.Get_Slijedovi_DSet()

        '============================================
        Dim str_art_naziv As String
        Dim str_napomena As String
        Dim dbl_kolicina As Double
        Dim dbl_ar_cijena As Double
        Dim dbl_iznos As Double

        ' The table count is read once. With 0 tables the loop runs from 0 to -1, so its body is
        ' skipped entirely.
        Dim count As Integer = ds_Slijed_Article.Tables.Count
        Dim int_counter As Integer
        Dim str_slijed_naziv As String = ""
        '============================================

        For int_counter = 0 To count - 1 Step 1
            ' The group heading is the table's TableName printed as is. The one exception is the
            ' table named "BPOS_empty_table", which is shown with the
            ' Str_PRINT_NEDEFINIRANI_SLIJED text instead.
            str_slijed_naziv = ds_Slijed_Article.Tables.Item(int_counter).TableName
            If str_slijed_naziv = "BPOS_empty_table" Then str_slijed_naziv = Str_PRINT_NEDEFINIRANI_SLIJED


            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_NORMAL_Centered(str_slijed_naziv)
            API_PRINT_NORMAL_Line_Full()

            '==================================================================================================================================================================

            '============================================
            For Each row As DataRow In ds_Slijed_Article.Tables.Item(int_counter).Rows


                str_art_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row("ar_naziv"))
                str_napomena = mod_convert_data_DB_To_APP_Get_TEXT(row("ns_napomena"))
                dbl_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_kolicina"))
                dbl_ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_ar_cijena"))
                dbl_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_iznos"))


                ' The same four-way layout choice as the flat method, minus the STAVKE_VISE_LINIJA
                ' split. The selected order here uses FONT_STAVKI.
                If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                    API_PRINT_NORMAL_4_Columns(str_art_naziv, dbl_ar_cijena.ToString("####,##0.00"), dbl_kolicina.ToString("####,##0.00"), dbl_iznos.ToString("####,##0.00"))

                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                    API_PRINT_NORMAL(str_art_naziv)
                    API_PRINT_NORMAL_3_Columns_RightAlign(dbl_ar_cijena.ToString("####,##0.00"), dbl_kolicina.ToString("####,##0.00"), dbl_iznos.ToString("####,##0.00"))

                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then

                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then 'BOLD 1
                        API_PRINT_BOLD_1_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then 'BOLD 2
                        API_PRINT_BOLD_2_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL_LeftAndRight_Smart(str_art_naziv, dbl_kolicina.ToString("####,##0.00"))
                    End If

                ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then
                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then 'BOLD 1
                        API_PRINT_BOLD_1(str_art_naziv)
                        API_PRINT_BOLD_1_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then 'BOLD 2
                        API_PRINT_BOLD_2(str_art_naziv)
                        API_PRINT_BOLD_2_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    Else
                        API_PRINT_NORMAL(str_art_naziv)
                        API_PRINT_NORMAL_RightAlign(dbl_kolicina.ToString("####,##0.00"))
                    End If

                End If

                ' A note follows its article inside the same group, in that article's font, with
                ' the "----  " prefix.
                If str_napomena <> "" Then

                    If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 2 Then
                        API_PRINT_BOLD_1_Multiline("----  " + str_napomena)
                    ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 Then
                        API_PRINT_BOLD_2_Multiline("----  " + str_napomena)
                    Else
                        API_PRINT_NORMAL_Multiline("----  " + str_napomena)
                    End If
                End If
            Next

            API_PRINT_NORMAL_Line_Full()
        Next


        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
            API_PRINT_NORMAL_Line_Full()
            API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO, in_NarudzbaObject.Total_Ukupno.ToString("####,##0.00"))
        End If


        Dim bool_GET_MJESTO_VEZANO As Boolean
        bool_GET_MJESTO_VEZANO = modKonobar_Get_MJESTO_IZDAVANJA_VEZANO_ISPIS(in_NarudzbaObject.MjestoIzdavanja_ID)
        If bool_GET_MJESTO_VEZANO = True Then
            ' str_MJ_Name actually receives each group's table name, not a place name. It is
            ' overwritten for every table of every linked order.
            Dim str_MJ_Name As String = ""

            ' Same early exit as the flat method: a list with one order has nothing to link. The
            ' heading below is printed once any second order exists.
            If In_ObjFull.NarudzbaList.Count = 1 Then Exit Sub

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(Str_PRINT_VEZANE_NARUDZBE)

            For Each obj_vezani As cls_man_NARUDZBA_Item In In_ObjFull.NarudzbaList
                ' The two Continue For guards repeat the flat method's rules. An order with the
                ' same place ID as the selected one is skipped, and so is an order whose place
                ' fails modKonobar_Get_MJESTO_IZDAVANJA_VEZANO.
                If in_NarudzbaObject.MjestoIzdavanja_ID = obj_vezani.MjestoIzdavanja_ID Then Continue For 'ako je isto mjesto

                If modKonobar_Get_MJESTO_IZDAVANJA_VEZANO(obj_vezani.MjestoIzdavanja_ID) = False Then Continue For 'ako nije vezani ispis

                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_Centered(obj_vezani.MjestoIzdavanja_Name)
                API_PRINT_NORMAL_Line_Full()

                '================================================================================================================================================
                '============================================================== SLIJEDOVI =======================================================================
                '================================================================================================================================================
                Dim ds_Slijed_Article_Vezani As DataSet
                ' Each linked order builds its own grouped DataSet, so linked orders are printed
                ' with the same per-table headings as the selected order.
                ds_Slijed_Article_Vezani = obj_vezani.Get_Slijedovi_DSet()

                '============================================
                Dim str_art_naziv_vezani As String
                Dim str_napomena_vezani As String
                Dim dbl_kolicina_vezani As Double
                Dim dbl_ar_cijena_vezani As Double
                Dim dbl_iznos_vezani As Double

                ' These per-order locals are declared inside the loop body. They are rewritten for
                ' each linked order and each row, so nothing carries over between orders.
                Dim count_vezani As Integer = ds_Slijed_Article_Vezani.Tables.Count
                Dim int_counter_vezani As Integer
                '============================================

                For int_counter_vezani = 0 To count_vezani - 1 Step 1

                    str_MJ_Name = ds_Slijed_Article_Vezani.Tables.Item(int_counter_vezani).TableName
                    ' The same "BPOS_empty_table" substitution applies to the linked orders'
                    ' tables.
                    If str_MJ_Name = "BPOS_empty_table" Then str_MJ_Name = Str_PRINT_NEDEFINIRANI_SLIJED

                    API_PRINT_NORMAL_Enter()
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_Centered(str_MJ_Name)
                    API_PRINT_NORMAL_Line_Full()

                    '============================================
                    For Each row As DataRow In ds_Slijed_Article_Vezani.Tables.Item(int_counter_vezani).Rows


                        str_art_naziv_vezani = mod_convert_data_DB_To_APP_Get_TEXT(row("ar_naziv"))
                        str_napomena_vezani = mod_convert_data_DB_To_APP_Get_TEXT(row("ns_napomena"))
                        dbl_kolicina_vezani = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_kolicina"))
                        dbl_ar_cijena_vezani = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_ar_cijena"))
                        dbl_iznos_vezani = mod_convert_data_DB_To_APP_Get_DOUBLE(row("ns_iznos"))


                        ' Linked rows use FONT_STAVKI_VEZANE for both the article line and its
                        ' note, just as in the flat method's linked section.
                        If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                            API_PRINT_NORMAL_4_Columns(str_art_naziv_vezani, dbl_ar_cijena_vezani.ToString("####,##0.00"), dbl_kolicina_vezani.ToString("####,##0.00"), dbl_iznos_vezani.ToString("####,##0.00"))

                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then

                            API_PRINT_NORMAL(str_art_naziv_vezani)
                            API_PRINT_NORMAL_3_Columns_RightAlign(dbl_ar_cijena_vezani.ToString("####,##0.00"), dbl_kolicina_vezani.ToString("####,##0.00"), dbl_iznos_vezani.ToString("####,##0.00"))

                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then

                            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 2 Then 'BOLD 1
                                API_PRINT_BOLD_1_LeftAndRight_Smart(str_art_naziv_vezani, dbl_kolicina_vezani.ToString("####,##0.00"))
                            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 3 Then 'BOLD 2
                                API_PRINT_BOLD_2_LeftAndRight_Smart(str_art_naziv_vezani, dbl_kolicina_vezani.ToString("####,##0.00"))
                            Else
                                API_PRINT_NORMAL_LeftAndRight_Smart(str_art_naziv_vezani, dbl_kolicina_vezani.ToString("####,##0.00"))
                            End If

                        ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = True And varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False Then

                            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 2 Then 'BOLD 1
                                API_PRINT_BOLD_1(str_art_naziv_vezani)
                                API_PRINT_BOLD_1_RightAlign(dbl_kolicina_vezani.ToString("####,##0.00"))
                            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 3 Then 'BOLD 2
                                API_PRINT_BOLD_2(str_art_naziv_vezani)
                                API_PRINT_BOLD_2_RightAlign(dbl_kolicina_vezani.ToString("####,##0.00"))
                            Else
                                API_PRINT_NORMAL(str_art_naziv_vezani)
                                API_PRINT_NORMAL_RightAlign(dbl_kolicina_vezani.ToString("####,##0.00"))
                            End If

                        End If

                        If str_napomena_vezani <> "" Then

                            If varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 2 Then
                                API_PRINT_BOLD_1_Multiline("----  " + str_napomena_vezani)
                            ElseIf varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 3 Then
                                API_PRINT_BOLD_2_Multiline("----  " + str_napomena_vezani)
                            Else
                                API_PRINT_NORMAL_Multiline("----  " + str_napomena_vezani)
                            End If

                        End If

                    Next


                    API_PRINT_NORMAL_Line_Full()
                Next

                ' Each linked order prints its own Total_Ukupno when prices are shown. The flag is
                ' read here through the module name mod_CONFIGURATION, while everywhere else it is
                ' read through the bare varConfig_IZGLED_NARUDZBE name.
                If mod_CONFIGURATION.varConfig_IZGLED_NARUDZBE.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = True Then
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_BOLD_2_LeftAndRight_Smart(str_PRINT_UKUPNO, obj_vezani.Total_Ukupno.ToString("####,##0.00"))
                End If

            Next




        End If
    End Sub

End Class
