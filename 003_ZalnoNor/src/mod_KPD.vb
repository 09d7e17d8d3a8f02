' Holds the texts for KPD code lists, prints and article editing, and a function that reads a KPD
' sheet from an Excel workbook into a DataSet. The function opens the workbook through the Jet OLE
' DB provider, selects every row of one fixed sheet, fills a new DataSet and closes the
' connection. On failure it closes the connection, shows the full exception in a message box and
' returns Nothing.
Imports System.Data.OleDb


Public Module mod_KPD

    Public str_PRINT_BR_STAVKI_U_LISTI As String = "Broj stavki u listi:"
    Public str_PT_KPD_SIFRA As String = "KPD šifra:"
    Public str_PT_KPD_SIFRA_ARTIKLA As String = "KPD šifra artikla:"
    Public str_GridHeader_KPD As String = "KPD"
    Public str_SortBy_KPD_SIFRA As String = "Po KPD šifri"

    ''' <summary>
    ''' Several of these texts repeat the same wording under different names, one for each screen or
    ''' print that uses it.
    ''' </summary>
    Public str_Btn_UNOS_KPD_GRUPA_ARTIKALA As String = "Unos KPD šifre grupi artikala"
    Public str_Btn_UNOS_KPD_VISE_ARTIKALA As String = "Unos KPD šifre više artikala"
    Public str_UC_Admin_tool_osn_ARTIKLI_LISTA As String = "Lista artikala"
    Public str_UC_Admin_tool_osn_ARTIKLI_KPD_SIFRARNIK As String = "KPD šifrarnik artikala"
    Public str_frmPrintA4_BR_ARTIKALA_SA_KPD_SIFROM As String = "Broj artikala sa definiranom KPD šifrom:"
    Public str_frmPrintA4_BR_ARTIKALA_BEZ_KPD_SIFRE As String = "Broj artikala bez definirane KPD šifre:"
    Public str_PRINT_Caption_KPD_SIFRARNIK As String = "KPD ŠIFRARNIK"
    Public str_PRINT_Caption_ARTIKLI As String = "ARTIKLI"
    Public str_PRINT_BR_ARTIKALA_SA_KPD_SIFROM As String = "Br.artikala sa KPD šifrom:"
    Public str_PRINT_BR_ARTIKALA_BEZ_KPD_SIFRE As String = "Br.artikala bez KPD šifre:"
    Public str_PRINT_GR_HEAD_KPD_SIFRA As String = "KPD Šifra"

    Public str_Btn_DEFINIRAJ_KPD_SIFRU As String = "Definiraj KPD šifru"
    Public str_Btn_PONISTI_KPD_SIFRU As String = "Poništi KPD šifru"

    Public str_Report_Title_KPD_SIFRARNIK_ARTIKALA As String = "KPD ŠIFRARNIK ARTIKALA"
    Public str_PT_BROJ_ARTIKALA_SA_DEFINIRANOM_KPD_SIFROM As String = "Broj artikala sa definiranom KPD šifrom:"
    Public str_PT_BROJ_ARTIKALA_BEZ_DEFINIRANE_KPD_SIFRE As String = "Broj artikala bez definirane KPD šifre:"

    Public str_UC_Djelatnik_GridHeader_SIFRA_KPD As String = "KPD šifra"

    Public str_GridHeader_SIFRA_SHORT As String = "Šfr."
    Public str_GridHeader_KATEGORIJA_SHORT As String = "Kateg."

    Public str_GridHeader_KPD_SIFRA As String = "KPD Šifra"
    Public str_GridHeader_KPD_OPIS As String = "KPD Opis"
    Public str_GridHeader_KPD_KATEGORIJA As String = "KPD Kategorija"

    Public str_frmPrintA4_MAIN_STRING_REST_KPD_SIFRARNIK As String = "KPD ŠIFRARNIK ARTIKALA"
    Public str_frmPrintA4_GRID_HEADER_KPD_SIFRA As String = "KPD Šifra"
    Public str_frmPrintA4_GRID_HEADER_KPD_OPIS As String = "KPD Opis"
    Public str_frmPrintA4_GRID_HEADER_KPD_KATEGORIJA As String = "KPD Kategorija"

    Public str_frmArticlesDetails_F_options_Choose_KPD As String = "F4 - Odaberi   BACK - Briši    ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Odustani"

    Public Function ImportExcell_KPD_ToDataSet_XXX(ByVal PathExcelFile As String) As DataSet
        ' Created at declaration so the Catch block has an object to close even if building the
        ' real connection fails.
        Dim Cn As OleDbConnection = New OleDbConnection
        Try
            'ucitava fajl sa PUTANJOM: "F:\Zaposlenici.xls" (ukljucujuci ime i ekstenziju fajla)
            Cn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PathExcelFile & " '; Extended Properties=Excel 8.0;")
            ' The sheet name is fixed in the query, so the workbook must contain a sheet with
            ' exactly that name or Fill throws.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from [KPD_2025.$]", Cn)
            ' Renames the table that Fill creates from the default "Table" to "Attendence", so
            ' callers find the rows under that name.
            da.TableMappings.Add("Table", "Attendence")

            Dim ds As DataSet = New DataSet
            ' Fill opens the closed connection itself and closes it again after loading, so no
            ' explicit Open is needed.
            da.Fill(ds)
            Cn.Close()

            Return ds
        Catch ex As Exception
            ' Cn is never Nothing here, because it was assigned at declaration; closing a
            ' connection that was not opened does nothing.
            If (Cn IsNot Nothing) Then
                Cn.Close()
            End If
            System.Windows.Forms.MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Callers must check for Nothing, since the error has already been shown and no
            ' DataSet is returned.
            Return Nothing
        End Try

    End Function


End Module
