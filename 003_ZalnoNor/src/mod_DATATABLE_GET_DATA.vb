' Builds small in-memory DataTables of fixed choices, such as COM speeds, printer interfaces, sort
' orders, filters and option types, for lists and combo boxes to bind to. Each function creates a
' new table on every call and shares no state with the others, so callers may change a returned
' table freely. Most tables have an Int32 key column and a String display column, filled with
' literals, enum members or str_ text variables. Functions with a Try log the exception with a
' numeric tag through mod_log_ErrorFileWrite. They then return either the partly filled table or
' Nothing, depending on where the table was created. Functions without a Try let exceptions reach
' the caller.
Imports System.Data.SqlClient

Module mod_DATATABLE_GET_DATA

    ''' <summary>
    ''' Returns one Int32 column of baud rates in ascending order, so a bound list shows them
    ''' smallest first. Each rate doubles the one before, except 57600, which is 1.5 × 38400. The
    ''' table is created before the Try, so a failure still returns a non-null table, possibly with
    ''' fewer rows.
    ''' </summary>
    Public Function mod_datatables_get_COM_SPEED() As DataTable
        Dim datatbl As New DataTable
        Try

            ' Type.GetType resolves the column type from its name, and the Integer literals added
            ' below match it without conversion.
            datatbl.Columns.Add("COMspeed", Type.GetType("System.Int32"))
            datatbl.Rows.Add(1200)
            datatbl.Rows.Add(2400)
            datatbl.Rows.Add(4800)
            datatbl.Rows.Add(9600)
            datatbl.Rows.Add(19200)
            datatbl.Rows.Add(38400)
            datatbl.Rows.Add(57600)
            datatbl.Rows.Add(115200)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' Offers only the FILE and DRIVER interfaces, while the OSTALO variant below also offers COM
    ''' and LPT. Interface_Const holds the enum value as a number, so a bound ValueMember can be
    ''' compared against Enum_PrintInterface.
    ''' </summary>
    Public Function mod_datatables_get_PRINTER_INTERFACE_RACUN() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Interface_Const", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Interface_name", Type.GetType("System.String"))

            ' Rows.Add takes values in column order: the key first, then the display text.
            datatbl.Rows.Add(Enum_PrintInterface.FILE, str_DATOTEKA)
            datatbl.Rows.Add(Enum_PrintInterface.DRIVER, str_DRIVER)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function
    ''' <summary>
    ''' Uses the same column names as the RACUN table, so one ValueMember/DisplayMember setup works
    ''' with either table. Rows are listed as COM, LPT, FILE, DRIVER, and that is the order shown.
    ''' </summary>
    Public Function mod_datatables_get_PRINTER_INTERFACE_OSTALO() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Interface_Const", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Interface_name", Type.GetType("System.String"))
            datatbl.Rows.Add(Enum_PrintInterface.COM, str_COM)
            datatbl.Rows.Add(Enum_PrintInterface.LPT, str_LPT)
            datatbl.Rows.Add(Enum_PrintInterface.FILE, str_DATOTEKA)
            datatbl.Rows.Add(Enum_PrintInterface.DRIVER, str_DRIVER)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function
    ''' <summary>
    ''' The column is added before the Try, so even if reading the printer list throws, the returned
    ''' table has its column and keeps the names added so far. With no printers installed, the table
    ''' has no rows.
    ''' </summary>
    Public Function mod_datatables_get_PRINTER_WINDOWS() As DataTable
        Dim datatbl As New DataTable
        datatbl.Columns.Add("Printer_name", Type.GetType("System.String"))
        Try
            ' InstalledPrinters yields printer names as strings, in the order the system reports
            ' them.
            For Each sPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                datatbl.Rows.Add(sPrinter)
            Next
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("5425233444" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function


    ''' <summary>
    ''' Has no Try, so an exception while reading varConfig_NIVO_CIJENA_OPIS goes to the caller.
    ''' Keys 1 to 3 pair with the three description fields in order.
    ''' </summary>
    Public Function mod_datatables_get_NIVO_CIJENA() As DataTable
        Dim datatbl As New DataTable


        datatbl.Columns.Add("NivoIndex", Type.GetType("System.Int32"))
        datatbl.Columns.Add("NivoName", Type.GetType("System.String"))


        datatbl.Rows.Add(1, varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_1_Description)
        datatbl.Rows.Add(2, varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_2_Description)
        datatbl.Rows.Add(3, varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_3_Description)


        Return datatbl
    End Function

    ''' <summary>
    ''' Key 0 is the SVI option, then 1 and 2 follow, so a caller testing SelectedValue depends on
    ''' these exact numbers, not on row positions.
    ''' </summary>
    Public Function mod_datatables_get_AKTIVNI_NEAKTIVNI() As DataTable
        Dim datatbl As New DataTable

        datatbl.Columns.Add("FilterIndex", Type.GetType("System.Int32"))
        datatbl.Columns.Add("FilterName", Type.GetType("System.String"))

        datatbl.Rows.Add(0, str_frmARTIKLIlist_FilterOption_SVI)
        datatbl.Rows.Add(1, str_frmARTIKLIlist_FilterOption_AKTIVNI)
        datatbl.Rows.Add(2, str_frmARTIKLIlist_FilterOption_NEAKTIVNI)

        Return datatbl
    End Function

    ''' <summary>
    ''' The table is created inside the Try, so a failure returns Nothing rather than a partial
    ''' table, and callers must handle Nothing.
    ''' </summary>
    Public Function mod_datatables_get_ORDER_IZDATNICE() As DataTable
        Try
            Dim datatbl As New DataTable

            datatbl.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            datatbl.Columns.Add("SortByName", Type.GetType("System.String"))

            datatbl.Rows.Add(1, str_SortBy_BROJ)
            datatbl.Rows.Add(2, str_SortBy_DATUM)
            datatbl.Rows.Add(3, str_SortBy_LOKACIJA)
            datatbl.Rows.Add(4, str_SortBy_IZNOS)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("977027" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Same keys and columns as ORDER_IZDATNICE. Only key 3 differs, using str_SortBy_OPIS in place
    ''' of str_SortBy_LOKACIJA.
    ''' </summary>
    Public Function mod_datatables_get_ORDER_OTPIS() As DataTable
        Try
            Dim datatbl As New DataTable

            datatbl.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            datatbl.Columns.Add("SortByName", Type.GetType("System.String"))

            datatbl.Rows.Add(1, str_SortBy_BROJ)
            datatbl.Rows.Add(2, str_SortBy_DATUM)
            datatbl.Rows.Add(3, str_SortBy_OPIS)
            datatbl.Rows.Add(4, str_SortBy_IZNOS)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("977026" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Six sort keys. DATUM_KNJIZENJA takes key 2 ahead of DATUM at 3, and DATUM_DOSPIJECA is last
    ''' at key 6. Like the other ORDER tables, a failure returns Nothing.
    ''' </summary>
    Public Function mod_datatables_get_ORDER_PRIMKE() As DataTable
        Try
            Dim datatbl As New DataTable

            datatbl.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            datatbl.Columns.Add("SortByName", Type.GetType("System.String"))

            datatbl.Rows.Add(1, str_SortBy_BROJ)
            datatbl.Rows.Add(2, str_SortBy_DATUM_KNJIZENJA)
            datatbl.Rows.Add(3, str_SortBy_DATUM)
            datatbl.Rows.Add(4, str_SortBy_DOBAVLJAC)
            datatbl.Rows.Add(5, str_SortBy_IZNOS)
            datatbl.Rows.Add(6, str_SortBy_DATUM_DOSPIJECA)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("977025" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same shape and key numbering as AKTIVNI_NEAKTIVNI: FilterIndex 0, 1, 2 with FilterName text.
    ''' The SVI option is at 0.
    ''' </summary>
    Public Function mod_datatables_get_NEUSKLADENE_SIROVINE_FILTER() As DataTable
        Dim datatbl As New DataTable

        datatbl.Columns.Add("FilterIndex", Type.GetType("System.Int32"))
        datatbl.Columns.Add("FilterName", Type.GetType("System.String"))

        datatbl.Rows.Add(0, str_frmNeusklSir_Greska_FilterOption_SVI)
        datatbl.Rows.Add(1, str_frmNeusklSir_Greska_FilterOption_SA_GRESKOM)
        datatbl.Rows.Add(2, str_frmNeusklSir_Greska_FilterOption_BEZ_GRESKE)

        Return datatbl
    End Function

    ''' <summary>
    ''' Keys start at 1, not 0. BEZ_POPUSTA is 1, POSTOTAK_POPUSTA is 2 and POPUSTNE_CIJENE is 3.
    ''' </summary>
    Public Function mod_datatables_get_OPCIJE_POPUSTA() As DataTable
        Dim datatbl As New DataTable

        datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
        datatbl.Columns.Add("Name", Type.GetType("System.String"))

        datatbl.Rows.Add(1, str_OpcijePopusta_BEZ_POPUSTA)
        datatbl.Rows.Add(2, str_OpcijePopusta_POSTOTAK_POPUSTA)
        datatbl.Rows.Add(3, str_OpcijePopusta_POPUSTNE_CIJENE)

        Return datatbl
    End Function

    ''' <summary>
    ''' Keys are neither contiguous nor sorted, and rows keep the order they are added in. For
    ''' example, the fourth row has Index 16 and the sixth has 14, and no row uses 12. Code must
    ''' look options up by Index value, never by row position. Some texts come from names qualified
    ''' with Module3 or Module4.
    ''' </summary>
    Public Function mod_datatables_get_CUSTOM_OPTION() As DataTable
        Dim datatbl As New DataTable

        datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
        datatbl.Columns.Add("Name", Type.GetType("System.String"))

        datatbl.Rows.Add(1, str_CustomOption_KALKULATOR)
        datatbl.Rows.Add(2, str_CustomOption_LADICA)
        datatbl.Rows.Add(3, str_CustomOption_ZAKLJUCAK_PLACANJA)
        datatbl.Rows.Add(16, Module3.str_CustomOption_ZAKLJUCAK_GOTOVINA)
        datatbl.Rows.Add(17, Module3.str_CustomOption_ZAKLJUCAK_KARTICA)
        datatbl.Rows.Add(14, str_CustomOption_ZAKLJUCAK_KONZUMACIJE)
        datatbl.Rows.Add(4, str_CustomOption_POPUST_NA_RACUN)
        datatbl.Rows.Add(6, str_CustomOption_RACUN_NAPOMENA)
        datatbl.Rows.Add(8, str_CustomOption_POPUSTNE_CIJENE)
        datatbl.Rows.Add(90, str_CustomOption_NAPOJNICE)
        datatbl.Rows.Add(5, str_CustomOption_POPUST_STAVKA)
        datatbl.Rows.Add(7, str_CustomOption_CIJENA_STAVKE)
        datatbl.Rows.Add(15, Module4.str_CustomOption_NAPOMENA_STAVKE)
        datatbl.Rows.Add(9, str_CustomOption_IZVJESTAJI)
        datatbl.Rows.Add(10, str_CustomOption_PONUDE)
        datatbl.Rows.Add(11, str_CustomOption_TVRTKE)
        datatbl.Rows.Add(13, str_CustomOption_FISKALIZACIJA)
        datatbl.Rows.Add(50, str_CustomOption_KOLICINA_SA_VAGE)
        datatbl.Rows.Add(71, str_CustomOption_SLIJEDOVI)
        datatbl.Rows.Add(72, str_CustomOption_UKUPNA_NARUDZBA)
        datatbl.Rows.Add(73, str_CustomOption_NARUDZBA_PONISTAVANJE_ALL)
        datatbl.Rows.Add(80, str_CustomOption_LISTA_STOLOVA)
        datatbl.Rows.Add(60, str_CustomOption_OSTATAK_ZA_VRACANJE)


        Return datatbl
    End Function

    ''' <summary>
    ''' Declares no return type, so under Visual Basic rules it returns Object. Callers get a
    ''' DataTable typed as Object. Keys run 0 to 3, with CLASSIC at 0.
    ''' </summary>
    Public Function mod_datatables_get_BARKOD_PARSER_TYPE()
        Dim datatbl As New DataTable

        datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
        datatbl.Columns.Add("Name", Type.GetType("System.String"))

        datatbl.Rows.Add(0, str_BARCODE_TYPE_CLASSIC)
        datatbl.Rows.Add(1, str_BARCODE_TYPE_KOLICINA_1)
        datatbl.Rows.Add(2, str_BARCODE_TYPE_KOLICINA_2)
        datatbl.Rows.Add(3, str_BARCODE_TYPE_KOLICINA_3)

        Return datatbl
    End Function

    ''' <summary>
    ''' A failure returns Nothing. Keys 0 and 1 match those in SIROVINE_TYPES below.
    ''' </summary>
    Public Function mod_datatables_get_EXTERNA_SIROVINA_TIP() As DataTable
        Try
            Dim datatbl As New DataTable

            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(0, str_ExtSir_Type_SIROVINA)
            datatbl.Rows.Add(1, str_ExtSir_Type_TROSAK)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("977025" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Display names are fixed literals, not str_ text variables, so they do not change with the
    ''' other texts.
    ''' </summary>
    Public Function mod_datatables_get_VAGA_TYPES() As DataTable
        Dim datatbl As New DataTable
        Try

            datatbl.Columns.Add("VagaIndex", Type.GetType("System.Int32"))
            datatbl.Columns.Add("VagaName", Type.GetType("System.String"))

            datatbl.Rows.Add(1, "VAGA 1")
            datatbl.Rows.Add(2, "VAGA 2")
            datatbl.Rows.Add(3, "VAGA 3")
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' DA is added first with key 1 and NE second with key 0. Row position 0 therefore holds key 1,
    ''' so selecting by index and selecting by value give different results.
    ''' </summary>
    Public Function mod_datatables_get_DA_NE() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))
            datatbl.Rows.Add(1, str_DA)
            datatbl.Rows.Add(0, str_NE)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function
    ''' <summary>
    ''' Key 0 is bills without discount and key 1 is bills with discount.
    ''' </summary>
    Public Function mod_datatables_get_POPUST_OPCIJE() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))
            datatbl.Rows.Add(0, str_RACUNI_BEZ_POPUSTA)
            datatbl.Rows.Add(1, str_RACUNI_SA_POPUSTOM)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' Two keys, 1 for str_PC and 2 for str_TOUCH. A failure still returns the table, which may be
    ''' partly filled.
    ''' </summary>
    Public Function mod_datatables_get_PROGRAM_TYPES() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(1, str_PC)
            datatbl.Rows.Add(2, str_TOUCH)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' PROGRAM user TYPES
    ''' </summary>
    Public Function mod_datatables_get_PROGRAM_USER_TYPES() As DataTable
        ' Keys 1 to 3 map in order to str_BLAGAJNA, str_UDALJENI_PRISTUP and str_KNJIGOVODSTVO.
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))
            datatbl.Rows.Add(1, str_BLAGAJNA)
            datatbl.Rows.Add(2, str_UDALJENI_PRISTUP)
            datatbl.Rows.Add(3, str_KNJIGOVODSTVO)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' SIROVINE TYPES 
    ''' </summary>
    Public Function mod_datatables_get_SIROVINE_TYPES() As DataTable
        ' Key 0 is str_SIROVINA and key 1 is str_TROSAK.
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(0, str_SIROVINA)
            datatbl.Rows.Add(1, str_TROSAK)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function


    ''' <summary>
    ''' Key 0 is str_ROBA and key 1 is str_USLUGA.
    ''' </summary>
    Public Function mod_datatables_get_ARTIKLI_TYPES() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(0, str_ROBA)
            datatbl.Rows.Add(1, str_USLUGA)
            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' E RACUNI PROVIDERS
    ''' </summary>
    Public Function mod_datatables_get_E_RACUNI_PROVIDERS() As DataTable
        ' Keys come from Enum_ERACUN_PROVIDERI members, so the stored numbers follow that enum's
        ' values rather than literals written here. BEZ_PROVIDERA is listed first.
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(Enum_ERACUN_PROVIDERI.BEZ_PROVIDERA, Module3.str_NEPOZNATI_POSREDNIK)
            datatbl.Rows.Add(Enum_ERACUN_PROVIDERI.E_POSLOVANJE, str_EPOSLOVANJE)
            datatbl.Rows.Add(Enum_ERACUN_PROVIDERI.MER, str_MOJ_E_RACUN)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function


    ''' <summary>
    ''' Adds a single row with key 1, so a bound list offers exactly one choice.
    ''' </summary>
    Public Function mod_datatables_get_EMAIL_DEFAULT_PROVIDERS() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(1, str_BLUEPOS_REPORT_DORDATIX)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function
    ''' <summary>
    ''' NARUDZBA TYPES
    ''' </summary>
    Public Function mod_datatables_get_NARUDZBA_TYPES() As DataTable
        ' Key 0 is str_LogOrders_INSERT and key 1 is str_LogOrders_CANCEL.
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(0, str_LogOrders_INSERT)
            datatbl.Rows.Add(1, str_LogOrders_CANCEL)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' Keys 1 to 3 map in order to str_TRAJNO, str_SEZONSKI and str_NAJAM.
    ''' </summary>
    Public Function mod_datatables_get_TIP_LICENCE() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(1, str_TRAJNO)
            datatbl.Rows.Add(2, str_SEZONSKI)
            datatbl.Rows.Add(3, str_NAJAM)


            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

    ''' <summary>
    ''' Has no Try, so errors go to the caller. Keys 1 and 2 map to str_PREDEFINIRANI_EMAIL and
    ''' str_PRILAGODENI_EMAIL.
    ''' </summary>
    Public Function mod_datatables_get_EMAIL_SEND_POSTAVKE() As DataTable
        Dim datatbl As New DataTable
        datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
        datatbl.Columns.Add("Name", Type.GetType("System.String"))

        datatbl.Rows.Add(1, str_PREDEFINIRANI_EMAIL)
        datatbl.Rows.Add(2, str_PRILAGODENI_EMAIL)
        Return datatbl
    End Function

    ''' <summary>
    ''' Device model names are fixed literals with keys 1 to 8 in listed order, so code storing the
    ''' key depends on this order staying the same.
    ''' </summary>
    Public Function mod_datatables_get_M2PAY_TIP_UREDAJA() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))

            datatbl.Rows.Add(1, "PAXA35")
            datatbl.Rows.Add(2, "PAXA50")
            datatbl.Rows.Add(3, "PAXA50S")
            datatbl.Rows.Add(4, "PAXA80")
            datatbl.Rows.Add(5, "PAXA910S")
            datatbl.Rows.Add(6, "PAXA920")
            datatbl.Rows.Add(7, "PAXA920PRO")
            datatbl.Rows.Add(8, "PAXA8900")

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200308" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function




    ''' <summary>
    ''' The key order is the reverse of POPUST_OPCIJE: here 0 means bills with a tip and 1 means
    ''' bills without. Code must not assume 0 always means the "without" option across these tables.
    ''' </summary>
    Public Function mod_datatables_get_OPCIJE_RACUNI_SA_BEZ_NAPOJNICE() As DataTable
        Dim datatbl As New DataTable

        Try
            datatbl.Columns.Add("Index", Type.GetType("System.Int32"))
            datatbl.Columns.Add("Name", Type.GetType("System.String"))
            datatbl.Rows.Add(0, str_RACUNI_SA_NAPOJNICOM)
            datatbl.Rows.Add(1, str_RACUNI_BEZ_NAPOJNICE)

            Return datatbl
        Catch ex As Exception
            mod_log_ErrorFileWrite("340907" & vbNewLine & ex.ToString)
            Return datatbl
        End Try
    End Function

End Module
