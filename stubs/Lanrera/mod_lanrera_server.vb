'=================================================================================================
' STAND-IN FOR THE LANRERA SUPPLIER SERVER, the host that 004_LorviLor's frm_Lanrera__WAIT talks
' to (it can't be had here). A TCP server on 127.0.0.1 that speaks the same protocol:
'   request  (UTF-16 text, one write):  ECHO   or   LANRERA#<ACTION>#<OIB>#<user>#<password>
'   answer   (UTF-16 text, one write):  ECHO_OK, RET_OK#<JSON>, RET_ERROR_LANRERA#<text>,
'            RET_ERROR_BPOS_SYSTEM#<text>, RET_ERROR_BPOS_USER, RET_ERROR_BPOS_UNKNOWN_ACTION,
'            RET_ERROR_BPOS_UNKNOWN_SERVICE
' User and password are checked against settings.txt of the data folder. The JSON of each action
' is built from that folder's plain data files, in the shapes mod_LANRERA.vb reads:
'   DOSTAVNA_MJESTA  DOSTAVNA_MJESTA.txt  {"Rows":[[10 texts], ...]}
'   PARTNER_IOS      PARTNER_IOS.txt      {"Rows":[[konto, partner, broj, 3 dates, dug, pot, saldo,
'                                          opis], ...]}  (saldo = dug - pot)
'   FAKTURE          FAKTURE.txt          {"Rows":{"<broj>":[9 header fields, [[line], ...],
'                                          [[tax recapitulation], ...], [totals]]}, ...}
'                                          (line amounts, tax recapitulation and totals reckoned here)
' Start: Lanrera.exe <port> <dataFolder> [logFile]   (every request is one line in the log)
'=================================================================================================
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Newtonsoft.Json.Linq

Public Module mod_lanrera_server

    Private var_enc As Encoding = Encoding.Unicode
    Private var_DataFolder As String
    Private var_LogFile As String
    Private var_LogLock As New Object
    Private var_User As String = ""
    Private var_Password As String = ""

    Private ReadOnly INV As CultureInfo = CultureInfo.InvariantCulture

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: Lanrera.exe <port> <dataFolder> [logFile]")
            Return 2
        End If

        Dim port As Integer = CInt(args(0))
        var_DataFolder = Path.GetFullPath(args(1))
        If args.Length > 2 Then var_LogFile = Path.GetFullPath(args(2))
        Load_Settings()

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Lanrera stand-in listening on 127.0.0.1:" & port.ToString & ", data " & var_DataFolder)

        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Handle_Client(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    '=============================================================================================
    ' settings.txt: USER=<user> and PASSWORD=<password>, one a line.
    '=============================================================================================
    Private Sub Load_Settings()
        Dim settings_path As String = Path.Combine(var_DataFolder, "settings.txt")
        If Not File.Exists(settings_path) Then Return
        For Each line As String In File.ReadAllLines(settings_path, Encoding.UTF8)
            Dim pos As Integer = line.IndexOf("="c)
            If line.StartsWith("#") Or pos < 1 Then Continue For
            Select Case line.Substring(0, pos).Trim.ToUpperInvariant
                Case "USER" : var_User = line.Substring(pos + 1).Trim
                Case "PASSWORD" : var_Password = line.Substring(pos + 1).Trim
            End Select
        Next
    End Sub

    Private Sub Handle_Client(ByVal client As TcpClient)
        Try
            Using client
                Dim stream As NetworkStream = client.GetStream()
                Dim buffer(65535) As Byte
                Dim received As New MemoryStream
                ' The client sends its request in one write and then waits for the answer: read
                ' what has come, and what follows it at once.
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                Do While count > 0
                    received.Write(buffer, 0, count)
                    Thread.Sleep(20)
                    If Not stream.DataAvailable Then Exit Do
                    count = stream.Read(buffer, 0, buffer.Length)
                Loop

                Dim request As String = var_enc.GetString(received.ToArray()).Replace(vbNullChar, "").Trim()
                Dim answer As String = Answer_Request(request)
                Write_Log(request, answer)

                Dim data As Byte() = var_enc.GetBytes(answer)
                stream.Write(data, 0, data.Length)
                stream.Flush()
            End Using
        Catch ex As Exception
            Write_Log("(connection)", "ERROR " & ex.Message)
        End Try
    End Sub

    Private Sub Write_Log(ByVal request As String, ByVal answer As String)
        ' The password is not written to the log.
        Dim parts As String() = request.Split("#"c)
        If parts.Length >= 5 Then parts(4) = "***"
        Dim answer_head As String = If(answer.Length > 60, answer.Substring(0, 60) & "...", answer)
        Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", INV) & " " & String.Join("#", parts) & " -> " & answer_head
        Console.WriteLine(line)
        If var_LogFile Is Nothing Then Return
        SyncLock var_LogLock
            File.AppendAllText(var_LogFile, line & Environment.NewLine, New UTF8Encoding(False))
        End SyncLock
    End Sub

    '=============================================================================================
    ' The answer to one request.
    '=============================================================================================
    Public Function Answer_Request(ByVal request As String) As String
        If request = "ECHO" Then Return "ECHO_OK"

        Dim parts As String() = request.Split("#"c)
        If parts(0) <> "LANRERA" Then Return "RET_ERROR_BPOS_UNKNOWN_SERVICE"
        If parts.Length <> 5 OrElse var_User = "" OrElse parts(3) <> var_User OrElse parts(4) <> var_Password Then
            Return "RET_ERROR_BPOS_USER"
        End If

        Dim action As String = parts(1)
        If action <> "DOSTAVNA_MJESTA" AndAlso action <> "PARTNER_IOS" AndAlso action <> "FAKTURE" Then
            Return "RET_ERROR_BPOS_UNKNOWN_ACTION"
        End If

        Try
            Dim rows As List(Of String()) = Read_Data_File(action & ".txt")
            If rows Is Nothing Then Return "RET_ERROR_LANRERA#NEMA PODATAKA ZA AKCIJU " & action

            Dim json As JObject
            Select Case action
                Case "DOSTAVNA_MJESTA"
                    json = Build_DOSTAVNA_MJESTA(rows)
                Case "PARTNER_IOS"
                    json = Build_PARTNER_IOS(rows)
                Case Else
                    json = Build_FAKTURE(rows)
            End Select
            Return "RET_OK#" & json.ToString(Newtonsoft.Json.Formatting.None)
        Catch ex As Exception
            Return "RET_ERROR_BPOS_SYSTEM#" & ex.Message.Replace("#", " ")
        End Try
    End Function

    '=============================================================================================
    ' Data file: one record a line, fields split by |  (\| for a | inside a field), # comments.
    ' Nothing when the file is absent.
    '=============================================================================================
    Private Function Read_Data_File(ByVal name As String) As List(Of String())
        Dim file_path As String = Path.Combine(var_DataFolder, name)
        If Not File.Exists(file_path) Then Return Nothing
        Dim rows As New List(Of String())
        For Each line As String In File.ReadAllLines(file_path, Encoding.UTF8)
            If line.Trim = "" OrElse line.TrimStart.StartsWith("#") Then Continue For
            rows.Add(line.Replace("\|", vbNullChar).Split("|"c).Select(Function(f) f.Replace(vbNullChar, "|").Trim).ToArray())
        Next
        Return rows
    End Function

    Private Function Field(ByVal row As String(), ByVal index As Integer) As String
        If index < row.Length Then Return row(index)
        Return ""
    End Function

    ''' <summary>An empty field goes out as JSON null, as the service sends a missing value.</summary>
    Private Function Text_Token(ByVal value As String) As JToken
        If value = "" Then Return JValue.CreateNull()
        Return New JValue(value)
    End Function

    Private Function Number(ByVal value As String, ByVal what As String) As Double
        If value = "" Then Return 0
        Dim result As Double
        If Not Double.TryParse(value.Replace(",", "."), NumberStyles.Float, INV, result) Then
            Throw New FormatException("NEISPRAVAN BROJ '" & value & "' (" & what & ")")
        End If
        Return result
    End Function

    Private Function Money(ByVal value As Double) As String
        Return Math.Round(value, 2, MidpointRounding.AwayFromZero).ToString("0.00", INV)
    End Function

    ''' <summary>Checks a date field against its format; an empty one stays empty.</summary>
    Private Function Date_Text(ByVal value As String, ByVal format As String, ByVal what As String) As String
        If value = "" Then Return ""
        Dim result As DateTime
        If Not DateTime.TryParseExact(value, format, INV, DateTimeStyles.None, result) Then
            Throw New FormatException("NEISPRAVAN DATUM '" & value & "' (" & what & ", " & format & ")")
        End If
        Return result.ToString(format, INV)
    End Function

    '=============================================================================================
    ' DOSTAVNA_MJESTA.txt: PARTNER|PRIMATELJ|NAZIV|ADRESA|POSTA|MJESTO|DJELATNOST|KOMERCIJALIST|
    '                      PLATIOC|AUTORIZACIJA_OK
    '=============================================================================================
    Private Function Build_DOSTAVNA_MJESTA(ByVal rows As List(Of String())) As JObject
        Dim json_rows As New JArray
        For Each row As String() In rows
            Dim json_row As New JArray
            For I As Integer = 0 To 9
                json_row.Add(Text_Token(Field(row, I)))
            Next
            json_rows.Add(json_row)
        Next
        Return New JObject(New JProperty("Rows", json_rows))
    End Function

    '=============================================================================================
    ' PARTNER_IOS.txt: KONTO|PARTNER|BROJ_RACUNA|DATUM_RACUNA|DATUM_DOSPJECA|DATUM_ZADNJE_UPLATE|
    '                  DUG|POT|OPIS      (dates yyyy-MM-dd; the balance is reckoned here)
    '=============================================================================================
    Private Function Build_PARTNER_IOS(ByVal rows As List(Of String())) As JObject
        Dim json_rows As New JArray
        For Each row As String() In rows
            Dim dug As Double = Number(Field(row, 6), "DUG")
            Dim pot As Double = Number(Field(row, 7), "POT")
            json_rows.Add(New JArray(Text_Token(Field(row, 0)), Text_Token(Field(row, 1)), Text_Token(Field(row, 2)),
                                     Text_Token(Date_Text(Field(row, 3), "yyyy-MM-dd", "DATUM_RACUNA")),
                                     Text_Token(Date_Text(Field(row, 4), "yyyy-MM-dd", "DATUM_DOSPJECA")),
                                     Text_Token(Date_Text(Field(row, 5), "yyyy-MM-dd", "DATUM_ZADNJE_UPLATE")),
                                     Money(dug), Money(pot), Money(dug - pot), Text_Token(Field(row, 8))))
        Next
        Return New JObject(New JProperty("Rows", json_rows))
    End Function

    '=============================================================================================
    ' FAKTURE.txt, an invoice and then its lines:
    '   FAKTURA <broj>|<datum yyyy-MM-dd HH:mm:ss>|<dospijeće>|<knjiženje>|<isporuka>|<partner>|
    '           <primatelj>|<skladište>|<komercijalist>|<operater>      (dates yyyy-MM-dd)
    '   STAVKA  <artikl>|<naziv>|<količina>|<jmj>|<cijena>|<rabat %>|<porez>|<porez %>[|<pov.nak. a piece>]
    ' A line's base is količina * cijena less rabat; its total adds the tax and the deposit. The
    ' tax recapitulation groups the bases by tax; the invoice totals are the bases, the recapitulated
' tax and the deposits.
    '=============================================================================================
    Private Function Build_FAKTURE(ByVal rows As List(Of String())) As JObject
        Dim json_invoices As New JObject
        Dim header As String() = Nothing
        Dim lines As New List(Of String())

        For Each row As String() In rows
            If row(0).StartsWith("FAKTURA ") Then
                If header IsNot Nothing Then json_invoices.Add(Build_FAKTURA(header, lines))
                header = row
                header(0) = header(0).Substring(8).Trim
                lines = New List(Of String())
            ElseIf row(0).StartsWith("STAVKA ") Then
                If header Is Nothing Then Throw New FormatException("STAVKA BEZ FAKTURE")
                row(0) = row(0).Substring(7).Trim
                lines.Add(row)
            Else
                Throw New FormatException("NEPOZNAT REDAK '" & row(0) & "'")
            End If
        Next
        If header IsNot Nothing Then json_invoices.Add(Build_FAKTURA(header, lines))

        Return New JObject(New JProperty("Rows", json_invoices))
    End Function

    Private Function Build_FAKTURA(ByVal header As String(), ByVal lines As List(Of String())) As JProperty
        Dim json_lines As New JArray
        Dim tax_bases As New Dictionary(Of String, Double)
        Dim tax_rates As New Dictionary(Of String, Double)
        Dim total_base As Double = 0
        Dim total_tax As Double = 0
        Dim total_pov_nak As Double = 0

        For I As Integer = 0 To lines.Count - 1
            Dim line As String() = lines(I)
            Dim kolicina As Double = Number(Field(line, 2), "KOLICINA")
            Dim cijena As Double = Number(Field(line, 4), "CIJENA")
            Dim rabat As Double = Number(Field(line, 5), "RABAT")
            Dim porez As String = Field(line, 6)
            Dim stopa As Double = Number(Field(line, 7), "POREZ_STOPA")
            Dim pov_nak As Double = Number(Field(line, 8), "POV_NAK")

            Dim osnovica As Double = Math.Round(kolicina * cijena * (1 - rabat / 100), 2, MidpointRounding.AwayFromZero)
            Dim iznos_poreza As Double = Math.Round(osnovica * stopa / 100, 2, MidpointRounding.AwayFromZero)
            Dim iznos_pov_nak As Double = Math.Round(pov_nak * kolicina, 2, MidpointRounding.AwayFromZero)
            Dim ukupno As Double = osnovica + iznos_poreza + iznos_pov_nak

            json_lines.Add(New JArray((I + 1).ToString(INV), Field(line, 0), Field(line, 1), kolicina.ToString("0.###", INV),
                                      Field(line, 3), cijena.ToString("0.00##", INV), rabat.ToString("0.##", INV),
                                      porez, stopa.ToString("0.##", INV), Money(osnovica), Money(ukupno)))

            If Not tax_bases.ContainsKey(porez) Then
                tax_bases(porez) = 0
                tax_rates(porez) = stopa
            End If
            tax_bases(porez) += osnovica
            total_base += osnovica
            total_pov_nak += iznos_pov_nak
        Next

        Dim json_taxes As New JArray
        For Each porez As String In tax_bases.Keys
            Dim iznos As Double = Math.Round(tax_bases(porez) * tax_rates(porez) / 100, 2, MidpointRounding.AwayFromZero)
            total_tax += iznos
            json_taxes.Add(New JArray(porez, tax_rates(porez).ToString("0.##", INV), Money(tax_bases(porez)), Money(iznos)))
        Next

        Dim json_invoice As New JArray(Date_Text(Field(header, 1), "yyyy-MM-dd HH:mm:ss", "DATUM_RACUNA"),
                                       Text_Token(Date_Text(Field(header, 2), "yyyy-MM-dd", "DATUM_DOSPJECA")),
                                       Text_Token(Date_Text(Field(header, 3), "yyyy-MM-dd", "DATUM_KNJIZENJA")),
                                       Text_Token(Date_Text(Field(header, 4), "yyyy-MM-dd", "DATUM_ISPORUKE")),
                                       Text_Token(Field(header, 5)), Text_Token(Field(header, 6)), Text_Token(Field(header, 7)),
                                       Text_Token(Field(header, 8)), Text_Token(Field(header, 9)),
                                       json_lines, json_taxes,
                                       New JArray(Money(total_base), Money(total_tax), Money(total_base + total_tax + total_pov_nak)))
        Return New JProperty(header(0), json_invoice)
    End Function

End Module
