' =====================================================================================================
' Stand-in for the Microsoft.Reporting.WinForms renderer: the plain document a LocalReport renders to.
' Title, the parameters and each data source as a table of text lines; written as a minimal PDF
' (Courier, A4), as EMF pages (the "Image" format the print path reads back through Metafile), as
' PNG/BMP/TIFF pages, or as plain text.
' =====================================================================================================
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text

Friend NotInheritable Class ReportDocument

    Friend Const LinesPerPage As Integer = 64
    Friend Const CharsPerLine As Integer = 110

    Private ReadOnly m_Lines As New List(Of String)

    Friend Sub New(report As LocalReport)
        m_Lines.Add(report.Title)
        ' Only the resource name is printed here as a line. No report definition is loaded, so the
        ' layout, expressions and formatting that the real renderer takes from it never apply.
        If Not String.IsNullOrEmpty(report.ReportEmbeddedResource) AndAlso report.ReportEmbeddedResource <> report.Title Then m_Lines.Add(report.ReportEmbeddedResource)
        m_Lines.Add("")
        If report.Parameters.Count > 0 Then
            m_Lines.Add("Parameters")
            Dim rows As New List(Of String())
            For Each p As ReportParameter In report.Parameters
                Dim vals(p.Values.Count - 1) As String
                p.Values.CopyTo(vals, 0)
                rows.Add(New String() {p.Name, String.Join(", ", vals)})
            Next
            AddTable(New String() {"Name", "Value"}, rows)
            m_Lines.Add("")
        End If
        ' Every data source becomes its own plain table, whether or not a layout binds it, whereas
        ' the real renderer shows only what the report definition uses.
        For Each ds As ReportDataSource In report.DataSources
            m_Lines.Add(ds.Name)
            Dim cols As String() = Nothing
            Dim rows As List(Of String()) = Nothing
            ReadTable(ds.Value, cols, rows)
            AddTable(cols, rows)
            m_Lines.Add("")
        Next
    End Sub

    Friend ReadOnly Property Lines As List(Of String)
        Get
            Return m_Lines
        End Get
    End Property

    ' -----------------------------------------------------------------------------------------------
    ' Data sources: DataTable, DataView, DataSet, BindingSource, lists of objects
    ' -----------------------------------------------------------------------------------------------
    Friend Shared Sub ReadTable(value As Object, ByRef cols As String(), ByRef rows As List(Of String()))
        rows = New List(Of String())
        cols = New String() {}
        If value Is Nothing Then Return
        If TypeOf value Is DataSet Then
            value = If(DirectCast(value, DataSet).Tables.Count > 0, DirectCast(value, DataSet).Tables(0), Nothing)
            If value Is Nothing Then Return
        End If
        If TypeOf value Is IListSource Then value = DirectCast(value, IListSource).GetList()
        Dim list As IEnumerable = TryCast(value, IEnumerable)
        If list Is Nothing OrElse TypeOf value Is String Then list = New Object() {value}
        Dim props As PropertyDescriptorCollection = Nothing
        If TypeOf value Is ITypedList Then props = DirectCast(value, ITypedList).GetItemProperties(Nothing)
        For Each item As Object In list
            If props Is Nothing Then props = TypeDescriptor.GetProperties(item)
            Dim cells(props.Count - 1) As String
            For i As Integer = 0 To props.Count - 1
                Dim v As Object = Nothing
                Try
                    v = props(i).GetValue(item)
                Catch ex As Exception
                End Try
                cells(i) = If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v))
            Next
            rows.Add(cells)
        Next
        If props IsNot Nothing Then
            ReDim cols(props.Count - 1)
            For i As Integer = 0 To props.Count - 1
                cols(i) = props(i).Name
            Next
        End If
    End Sub

    Private Sub AddTable(cols As String(), rows As List(Of String()))
        Dim widths(cols.Length - 1) As Integer
        For i As Integer = 0 To cols.Length - 1
            widths(i) = cols(i).Length
            For Each r As String() In rows
                widths(i) = Math.Max(widths(i), r(i).Length)
            Next
            widths(i) = Math.Min(widths(i), 40)
        Next
        m_Lines.Add(Row(cols, widths))
        m_Lines.Add(New String("-"c, Math.Min(CharsPerLine, Row(cols, widths).Length)))
        For Each r As String() In rows
            m_Lines.Add(Row(r, widths))
        Next
        m_Lines.Add("(" & rows.Count.ToString() & ")")
    End Sub

    Private Shared Function Row(cells As String(), widths As Integer()) As String
        Dim sb As New StringBuilder()
        For i As Integer = 0 To cells.Length - 1
            Dim c As String = cells(i).Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")
            If c.Length > widths(i) Then c = c.Substring(0, widths(i))
            If i > 0 Then sb.Append(" | ")
            sb.Append(c.PadRight(widths(i)))
        Next
        Return sb.ToString().TrimEnd()
    End Function

    ''' <summary>The lines cut to the page width and split into pages.</summary>
    Friend Function Pages() As List(Of List(Of String))
        Dim result As New List(Of List(Of String))
        Dim page As New List(Of String)
        For Each l As String In m_Lines
            Dim rest As String = l
            Do
                Dim part As String = If(rest.Length > CharsPerLine, rest.Substring(0, CharsPerLine), rest)
                rest = rest.Substring(part.Length)
                If page.Count = LinesPerPage Then
                    result.Add(page)
                    page = New List(Of String)
                End If
                page.Add(part)
            Loop While rest.Length > 0
        Next
        result.Add(page)
        Return result
    End Function

    Friend Function ToText() As String
        Return String.Join(vbCrLf, m_Lines) & vbCrLf
    End Function

    ' -----------------------------------------------------------------------------------------------
    ' Formats
    ' -----------------------------------------------------------------------------------------------
    Friend Shared Function FormatOf(format As String) As String
        Return If(format, "").Trim().ToUpperInvariant()
    End Function

    Friend Shared Function DeviceInfoValue(deviceInfo As String, name As String) As String
        If String.IsNullOrEmpty(deviceInfo) Then Return ""
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(deviceInfo, "<" & name & ">\s*([^<]*?)\s*</" & name & ">", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Return If(m.Success, m.Groups(1).Value, "")
    End Function

    ''' <summary>A minimal PDF 1.4: one page per page of lines, Courier 8 pt on A4.</summary>
    Friend Function ToPdf() As Byte()
        Dim enc As Encoding = Encoding.GetEncoding(1252)
        Dim pages As List(Of List(Of String)) = Me.Pages()
        Dim objects As New List(Of String)
        ' 1 catalog, 2 pages, 3 font, then page/content pairs
        Dim kids As New StringBuilder()
        For i As Integer = 0 To pages.Count - 1
            kids.Append((4 + i * 2).ToString() & " 0 R ")
        Next
        objects.Add("<< /Type /Catalog /Pages 2 0 R >>")
        objects.Add("<< /Type /Pages /Kids [" & kids.ToString().TrimEnd() & "] /Count " & pages.Count.ToString() & " >>")
        ' This names the standard Courier font with WinAnsi encoding and does not embed it, unlike
        ' the real PDF renderer, which embeds the report's fonts.
        objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
        For i As Integer = 0 To pages.Count - 1
            Dim content As New StringBuilder()
            content.Append("BT /F1 8 Tf 10 TL 30 810 Td" & vbLf)
            For Each l As String In pages(i)
                content.Append("(" & PdfEscape(l, enc) & ") Tj T*" & vbLf)
            Next
            content.Append("ET" & vbLf)
            objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + i * 2).ToString() & " 0 R >>")
            objects.Add("<< /Length " & enc.GetByteCount(content.ToString()).ToString() & " >>" & vbLf & "stream" & vbLf & content.ToString() & "endstream")
        Next
        Using ms As New MemoryStream()
            Dim offsets As New List(Of Long)
            Dim write As Action(Of String) = Sub(s As String)
                                                 Dim b As Byte() = enc.GetBytes(s)
                                                 ms.Write(b, 0, b.Length)
                                             End Sub
            write("%PDF-1.4" & vbLf)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(ms.Position)
                write((i + 1).ToString() & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Long = ms.Position
            write("xref" & vbLf & "0 " & (objects.Count + 1).ToString() & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Long In offsets
                write(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            write("trailer" & vbLf & "<< /Size " & (objects.Count + 1).ToString() & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref.ToString() & vbLf & "%%EOF" & vbLf)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function PdfEscape(s As String, enc As Encoding) As String
        ' Letters WinAnsi lacks (č, ć, đ, ...) go to their base letter.
        Dim norm As String = s.Replace("đ", "d").Replace("Đ", "D").Normalize(NormalizationForm.FormD)
        Dim sb As New StringBuilder()
        For Each ch As Char In norm
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(ch) = Globalization.UnicodeCategory.NonSpacingMark Then Continue For
            If ch = "\"c OrElse ch = "("c OrElse ch = ")"c Then sb.Append("\"c)
            sb.Append(ch)
        Next
        Return sb.ToString().Normalize(NormalizationForm.FormC)
    End Function

    ''' <summary>The pages as images: EMF (text records) for OutputFormat EMF, else PNG/BMP/TIFF/JPEG bitmaps.</summary>
    Friend Function ToImages(outputFormat As String, ByRef mimeType As String, ByRef extension As String) As List(Of Byte())
        Dim result As New List(Of Byte())
        Dim fmt As String = FormatOf(outputFormat)
        ' Each page becomes a separate image, TIFF included, whereas the real Image renderer gives
        ' all pages as one multi-page TIFF from a single render.
        For Each page As List(Of String) In Pages()
            If fmt = "EMF" Then
                result.Add(EmfPage(page))
            Else
                result.Add(BitmapPage(page, fmt))
            End If
        Next
        Select Case fmt
            Case "EMF" : mimeType = "image/x-emf" : extension = "emf"
            Case "PNG" : mimeType = "image/png" : extension = "png"
            Case "BMP" : mimeType = "image/bmp" : extension = "bmp"
            Case "JPEG" : mimeType = "image/jpeg" : extension = "jpg"
            Case Else : mimeType = "image/tiff" : extension = "tif"
        End Select
        Return result
    End Function

    Private Shared Function BitmapPage(page As List(Of String), fmt As String) As Byte()
        Using bmp As New Bitmap(794, 1123)
            Using g As Graphics = Graphics.FromImage(bmp)
                DrawPage(g, page, New Rectangle(0, 0, bmp.Width, bmp.Height))
            End Using
            Using ms As New MemoryStream()
                Dim f As ImageFormat
                Select Case fmt
                    Case "PNG" : f = ImageFormat.Png
                    Case "BMP" : f = ImageFormat.Bmp
                    Case "JPEG" : f = ImageFormat.Jpeg
                    Case Else : f = ImageFormat.Tiff
                End Select
                bmp.Save(ms, f)
                Return ms.ToArray()
            End Using
        End Using
    End Function

    ''' <summary>Draws one page of lines into a rectangle (white page, monospace text).</summary>
    Friend Shared Sub DrawPage(g As Graphics, page As List(Of String), bounds As Rectangle)
        g.FillRectangle(Brushes.White, bounds)
        Dim lineHeight As Single = CSng(bounds.Height - 60) / LinesPerPage
        Using f As New Font(FontFamily.GenericMonospace, lineHeight * 0.7F, GraphicsUnit.Pixel)
            For i As Integer = 0 To page.Count - 1
                g.DrawString(page(i), f, Brushes.Black, bounds.Left + 30, bounds.Top + 30 + i * lineHeight)
            Next
        End Using
    End Sub

    ''' <summary>One A4 page as an enhanced metafile: header, a monospace font, one ExtTextOutW a line, EOF.</summary>
    Private Shared Function EmfPage(page As List(Of String)) As Byte()
        Const W As Integer = 794, H As Integer = 1123
        Dim records As New List(Of Byte())
        ' EMR_EXTCREATEFONTINDIRECTW (82): ihFont 1, LOGFONTW
        Using ms As New MemoryStream(), bw As New BinaryWriter(ms)
            bw.Write(82) : bw.Write(0) : bw.Write(1)
            bw.Write(-13) : bw.Write(0) : bw.Write(0) : bw.Write(0) : bw.Write(400)
            bw.Write(CByte(0)) : bw.Write(CByte(0)) : bw.Write(CByte(0)) : bw.Write(CByte(238))
            bw.Write(CByte(0)) : bw.Write(CByte(0)) : bw.Write(CByte(0)) : bw.Write(CByte(49))
            bw.Write(Encoding.Unicode.GetBytes("Courier New".PadRight(32, ChrW(0))))
            records.Add(Fix(ms.ToArray()))
        End Using
        ' EMR_SELECTOBJECT (37)
        records.Add(Fix(Ints(37, 0, 1)))
        For i As Integer = 0 To page.Count - 1
            Dim text As String = page(i)
            Dim x As Integer = 30, y As Integer = 30 + i * 16
            Using ms As New MemoryStream(), bw As New BinaryWriter(ms)
                bw.Write(84) : bw.Write(0)
                bw.Write(x) : bw.Write(y) : bw.Write(x + text.Length * 8) : bw.Write(y + 16)   ' rclBounds
                bw.Write(1) : bw.Write(1.0F) : bw.Write(1.0F)                                ' GM_COMPATIBLE, scales
                bw.Write(x) : bw.Write(y) : bw.Write(text.Length)                            ' ptlReference, nChars
                Dim strLen As Integer = ((text.Length * 2 + 3) \ 4) * 4
                bw.Write(76) : bw.Write(0)                                                  ' offString, fOptions
                bw.Write(0) : bw.Write(0) : bw.Write(-1) : bw.Write(-1)                     ' rcl
                bw.Write(76 + strLen)                                                       ' offDx
                bw.Write(Encoding.Unicode.GetBytes(text))
                For p As Integer = text.Length * 2 To strLen - 1
                    bw.Write(CByte(0))
                Next
                For c As Integer = 1 To text.Length
                    bw.Write(8)
                Next
                records.Add(Fix(ms.ToArray()))
            End Using
        Next
        records.Add(Fix(Ints(14, 0, 0, 16, 20)))                                            ' EMR_EOF
        Dim total As Integer = 88
        For Each r As Byte() In records
            total += r.Length
        Next
        Using ms As New MemoryStream(), bw As New BinaryWriter(ms)
            bw.Write(1) : bw.Write(88)
            bw.Write(0) : bw.Write(0) : bw.Write(W - 1) : bw.Write(H - 1)                   ' rclBounds (device units)
            bw.Write(0) : bw.Write(0) : bw.Write(21000) : bw.Write(29700)                   ' rclFrame (0.01 mm)
            bw.Write(&H464D4520) : bw.Write(&H10000) : bw.Write(total) : bw.Write(records.Count + 1)
            bw.Write(CShort(2)) : bw.Write(CShort(0))                                       ' nHandles, reserved
            bw.Write(0) : bw.Write(0) : bw.Write(0)                                         ' description, palette
            bw.Write(W) : bw.Write(H) : bw.Write(210) : bw.Write(297)                       ' szlDevice, szlMillimeters
            For Each r As Byte() In records
                bw.Write(r)
            Next
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function Ints(ParamArray values As Integer()) As Byte()
        Dim b(values.Length * 4 - 1) As Byte
        For i As Integer = 0 To values.Length - 1
            BitConverter.GetBytes(values(i)).CopyTo(b, i * 4)
        Next
        Return b
    End Function

    ''' <summary>Pads a record to four bytes and writes its size in its second field.</summary>
    Private Shared Function Fix(record As Byte()) As Byte()
        Dim size As Integer = ((record.Length + 3) \ 4) * 4
        Dim b(size - 1) As Byte
        record.CopyTo(b, 0)
        BitConverter.GetBytes(size).CopyTo(b, 4)
        Return b
    End Function
End Class
