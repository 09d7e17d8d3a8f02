' Builds the text and table data for a printed internal decision that lists a company's business
' premises, the payment devices in each premises and the operators allowed to use them. The
' constructor creates three empty DataTables with fixed schemas. Callers then fill them through
' the Insert methods and set the public company and premises fields. The GetReportText functions
' join those fields with fixed Croatian wording into the report's paragraphs. Every method catches
' its own exceptions, logs them and returns an empty or Nothing result instead of throwing.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports Microsoft.Reporting
Imports Microsoft.Reporting.WinForms
Public Class cls_fis_INTERNI_AKT

    Public ImeVlasnika As String
    Public CompanyName As String
    Public CompanyAddress As String
    Public CompanyPlace As String
    Public CompanyOIB As String
    Public PocetakPrimjene_Date As DateTime
    Public OznakaPoslovnogProstora As String

    ''' <summary>
    ''' These three tables are the report's table sources. They are created empty in the constructor
    ''' and only grow through the Insert methods, so their column order must match the positional
    ''' Rows.Add calls.
    ''' </summary>
    Public DTable_PoslovniProstori As DataTable
    Public DTable_NaplatniUredaji As DataTable
    Public DTable_Operateri As DataTable

    ''' <summary>
    ''' If any schema creation fails, the error is logged and the remaining fields may stay Nothing.
    ''' Later Insert calls on them would then fail and be logged as well.
    ''' </summary>
    Sub New()
        Try
            DTable_PoslovniProstori = CreateEmpty_DTable_PoslovniProstori()
            DTable_NaplatniUredaji = CreateEmpty_DTable_NaplatniUredaji()
            DTable_Operateri = CreateEmpty_DTable_Operateri()
        Catch ex As Exception
            ' Each Catch in this class logs its own numeric code, then CR LF and the exception
            ' text, so a log entry can be traced back to the method that raised it.
            mod_log_ErrorFileWrite("1006504000" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The company fields are appended in a fixed order, each after a space and followed by a
    ''' comma. A field that was never set shows up as an empty gap, because &amp; treats Nothing as
    ''' an empty string.
    ''' </summary>
    Function GetReportText_FIRST() As String
        Try
            Dim result As String = ""
            result = "Temeljem članka 11. stavka 2. Zakona o fiskalizaciji u prometu gotovinom (Narodne novine, broj 133/12),"
            result = result & " " & CompanyName & ","
            result = result & " " & CompanyAddress & ","
            result = result & " " & CompanyPlace & ","
            result = result & " OIB: " & CompanyOIB & ","
            result = result & " donosi"

            Return result

        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504001" + Chr(13) + Chr(10) + ex.ToString)
            ' An empty string lets the report still render when building the text fails.
            Return ""
        End Try
    End Function
    Function GetReportText_SECOND() As String
        Try
            Dim result As String = ""
            result = "o pravilima slijednosti numeričkih brojeva računa, o poslovnom prostoru, oznakama poslovnog prostora i operatera na naplatnim uređajima"
            Return result
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504002" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function

    Function GetReportText_1() As String
        Try
            Dim result As String = ""
            result = "Ovom Odlukom uređuje se popis poslovnih prostora s pripadajućim adresama i oznakama poslovnih prostora i operatera na naplatnim uređajima, radno vrijeme te pravilo slijednosti numeričkih brojeva računa."
            Return result
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504003" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function
    Function GetReportText_2() As String
        Try
            ' The underscored gap is a blank left for the start date to be written in by hand on
            ' the printed page.
            Dim result As String = "Numerički broj računa po svakom poslovnom prostoru počinje s datumom"
            result = result & "  ___________________  "
            result = result & "godine od rednog broja 1 do broja n na dan 31. prosinca tekuće godine poštujući pravilo slijednosti. Popis svih poslovnih prostora sa oznakama, pripadajućim adresama, radnim vremenomi oznakom slijednosti, daju se u tablici u nastavku:"

            Return result
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504004" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' This paragraph and the next embed whatever OznakaPoslovnogProstora holds at call time. When
    ''' one report covers several premises, that field must be set before each call.
    ''' </summary>
    Function GetReportText_3() As String
        Try
            Dim result As String = ""
            result = "U poslovnom prostoru"
            result = result & " " & OznakaPoslovnogProstora & " "
            result = result & "imamo naplatne uređaje koji se daju u tablici u nastavku:"
            Return result
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504005" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function
    Function GetReportText_4() As String
        Try
            Dim result As String = ""
            result = "Na svim naplatnim uređajima u poslovnom prostoru"
            result = result & " " & OznakaPoslovnogProstora & " "
            result = result & "odobren je rad slijedećim operaterima:"
            Return result
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504006" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Two underscored blanks are left for the entry-into-force date and the start-of-application
    ''' date.
    ''' </summary>
    Function GetReportText_5() As String
        Try
            Dim result As String = ""
            result = "Ova Odluka stupa na snagu"
            result = result & "  ___________________  "
            result = result & "godine i primjenjuje se od"
            result = result & "  ___________________  "
            result = result & "godine."
            Return result
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504007" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' With no As clause, the function returns Object, which the constructor stores into the
    ''' DataTable field. The four columns, in this order, are what
    ''' Insert_IntoDataTable_PoslovniProstori fills positionally.
    ''' </summary>
    Function CreateEmpty_DTable_PoslovniProstori()
        Try
            Dim dtable As New DataTable()
            dtable.Columns.Add("ozn_posl_prostora", Type.GetType("System.String"))
            dtable.Columns.Add("adresa_posl_prostora", Type.GetType("System.String"))
            dtable.Columns.Add("radno_vrijeme", Type.GetType("System.String"))
            dtable.Columns.Add("oznaka_slijednosti", Type.GetType("System.String"))
            Return dtable
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504008" + Chr(13) + Chr(10) + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The ozn_posl_prostora column ties each device row to a premises row by its label.
    ''' </summary>
    Function CreateEmpty_DTable_NaplatniUredaji()
        Try
            Dim dtable As New DataTable()
            dtable.Columns.Add("ozn_posl_prostora", Type.GetType("System.String"))
            dtable.Columns.Add("ozn_nap_uredaja", Type.GetType("System.String"))
            Return dtable
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504009" + Chr(13) + Chr(10) + ex.ToString)
            Return Nothing
        End Try
    End Function
    Function CreateEmpty_DTable_Operateri()
        Try
            Dim dtable As New DataTable()
            dtable.Columns.Add("oznaka_operatera", Type.GetType("System.String"))
            dtable.Columns.Add("ime_operatera", Type.GetType("System.String"))
            dtable.Columns.Add("oib_operatera", Type.GetType("System.String"))
            Return dtable
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504010" + Chr(13) + Chr(10) + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Values go into the columns by position: label, address, working hours, sequence mark.
    ''' Duplicate labels are not checked.
    ''' </summary>
    Sub Insert_IntoDataTable_PoslovniProstori(ByVal inOznaka As String, ByVal Adresa As String, ByVal RadnoVrijeme As String, ByVal OznakaSlijednosti As String)
        Try
            Me.DTable_PoslovniProstori.Rows.Add(inOznaka, Adresa, RadnoVrijeme, OznakaSlijednosti)
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504011" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each input row adds one device row, pairing OznakaPP with that row's ks_name. For example,
    ''' input rows "K1" and "K2" with OznakaPP "PP1" give ("PP1","K1") and ("PP1","K2"). If an
    ''' exception occurs partway through, the rows already added stay in the table.
    ''' </summary>
    Sub Insert_IntoDataTable_NaplatniUredaji(ByVal OznakaPP As String, ByVal inDTable As DataTable)
        Try
            Dim i As Integer
            Dim BrojRedova As Integer = inDTable.Rows.Count()
            For i = 0 To BrojRedova - 1
                Me.DTable_NaplatniUredaji.Rows.Add(OznakaPP, inDTable.Rows(i)("ks_name"))
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504012" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies kn_oznaka, kn_name and kn_oib of every input row into the three operator columns, in
    ''' that order. Nothing is deduplicated, so calling this twice with the same input lists each
    ''' operator twice.
    ''' </summary>
    Sub Insert_IntoDataTable_Operateri(ByVal inDTable As DataTable)
        Try
            Dim i As Integer
            Dim BrojRedova As Integer = inDTable.Rows.Count()
            For i = 0 To BrojRedova - 1
                Me.DTable_Operateri.Rows.Add(inDTable.Rows(i)("kn_oznaka"), inDTable.Rows(i)("kn_name"), inDTable.Rows(i)("kn_oib"))
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("1006504013" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub

End Class
