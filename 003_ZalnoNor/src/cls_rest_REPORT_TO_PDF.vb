' Renders a report to a PDF file on disk. PrintReport stores the report, briefly polls whether
' Temp.pdf two folders up is locked, then calls Export, Save and Dispose in that order. Export
' renders EMF page images into in-memory streams through the CreateStream callback. Save renders
' the same report again as PDF bytes and writes them to the given path. Dispose closes and
' releases the page streams.
Option Explicit On
Option Strict On

Imports System.Globalization
Imports System.IO
Imports System.Collections.Generic
Imports System.Text
Imports Microsoft.Reporting.WinForms

''' <summary>
''' تقوم هذه الفئة بإنشاء الفواتير بصيغة pdf
''' </summary>
''' <remarks></remarks>
Public Class cls_rest_REPORT_TO_PDF
    Implements IDisposable

    ''' <summary>
    ''' One MemoryStream per stream the renderer requests during Export; CreateStream fills it, and
    ''' Dispose closes and clears it.
    ''' </summary>
    Private m_streams As IList(Of Stream)
    Private m_Report As LocalReport

    ''' <summary>
    ''' يقوم بإنشاء الملف و طباعته
    ''' </summary>
    ''' <param name="report">(الفاتورة ) تقرير العرض النهائي </param>
    ''' <param name="sPath">مسار حفظ الفاتورة</param>
    ''' <remarks></remarks>
    Public Sub PrintReport(ByVal report As LocalReport, ByVal sPath As String)
        m_Report = report

        ' A zero sleep means the wait loop below re-checks immediately, up to five more times.
        ' After that, export goes ahead even if the file is still locked.
        Const timeout As Integer = 0
        Const maxTry As Integer = 5

        Dim canExport As Boolean
        Dim amountTried As Integer = 0

        canExport = FileInUse("..\..\Temp.pdf")

        While canExport AndAlso amountTried < maxTry
            Threading.Thread.Sleep(timeout)
            canExport = FileInUse("..\..\Temp.pdf")
            amountTried += 1
        End While

        Export()
        Save(sPath)
        Dispose()
    End Sub

    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream

        Const timeout As Integer = 1000
        Const maxTry As Integer = 5

        Dim canExport As Boolean
        Dim amountTried As Integer = 0

        ' Waits up to five seconds (five tries of 1000 ms) while a matching file is locked. It
        ' then returns a new MemoryStream anyway.
        canExport = FileInUse("..\..\" & name & "." & fileNameExtension)

        While canExport And amountTried < maxTry
            Threading.Thread.Sleep(timeout)
            canExport = FileInUse("..\..\" & name & "." & fileNameExtension)
            amountTried += 1
        End While


        Dim stream As Stream = New MemoryStream()
        ' Registering the stream lets Export rewind it and Dispose close it.
        m_streams.Add(stream)
        Return stream
    End Function

    Private Function FileInUse(ByVal sFile As String) As Boolean

        ' A file counts as in use only when opening it with an exclusive read/write lock throws. A
        ' missing file returns False.
        If File.Exists(sFile) Then
            Try
                Dim iFileNumber As Short = CShort(FreeFile())
                FileOpen(iFileNumber, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(iFileNumber)

            Catch
                Return True
            End Try
        End If
        Return False
    End Function

    Private Sub Export()


        ' Page settings are in hundredths of an inch, so dividing by 100 gives inches. For
        ' example, a width of 850 becomes "8.50in". The right margin is always 0in.
        Dim vmsg As String = "<DeviceInfo> <OutputFormat>EMF</OutputFormat> <PageWidth>" & DoubleToStringDot(m_Report.GetDefaultPageSettings().PaperSize.Width / 100) & "in</PageWidth> <PageHeight>" & DoubleToStringDot(m_Report.GetDefaultPageSettings().PaperSize.Height / 100) & "in</PageHeight> <MarginTop>" & DoubleToStringDot(m_Report.GetDefaultPageSettings().Margins.Top / 100) & "in</MarginTop> <MarginLeft>" & DoubleToStringDot(m_Report.GetDefaultPageSettings().Margins.Left / 100) & "in</MarginLeft> <MarginRight>0in</MarginRight> <MarginBottom>" & DoubleToStringDot(m_Report.GetDefaultPageSettings().Margins.Bottom / 100) & "in</MarginBottom></DeviceInfo>"
        Dim warnings As Warning() = Nothing
        ' Must be created before Render, because CreateStream adds to this list for each stream.
        m_streams = New List(Of Stream)()
        m_Report.Render("Image", vmsg, AddressOf CreateStream, warnings)
        For Each stream As Stream In m_streams
            ' Rewinds each stream so later readers start at the first byte.
            stream.Position = 0
        Next
    End Sub

    Private Function DoubleToStringDot(ByVal dDouble As Double) As String
        Dim sDouble As String = ""
        Try
            ' Forces "." as the decimal separator with two digits, whatever the current culture.
            ' If this fails, an empty string is returned.
            Dim nfi As NumberFormatInfo = New CultureInfo("en-US", False).NumberFormat
            nfi.NumberDecimalSeparator = "."
            nfi.NumberGroupSeparator = ""
            nfi.NumberDecimalDigits = 2
            sDouble = dDouble.ToString("0.00", nfi)
        Catch ex As Exception
        End Try
        Return sDouble
    End Function

    Private Sub Dispose() Implements IDisposable.Dispose
        ' Makes a repeated call a no-op once the streams are released.
        If m_streams Is Nothing Then Return
        For Each stream As Stream In m_streams
            stream.Close()
        Next
        m_streams = Nothing
    End Sub

    Private Sub Save(ByVal sPath As String)
        Dim warnings As Warning() = Nothing
        Dim streamIds As String() = Nothing
        Dim mimeType As String = Nothing
        Dim encoding As String = Nothing
        Dim extension As String = Nothing

        ' A separate PDF render, independent of the EMF streams. FileMode.Create overwrites any
        ' existing file at sPath.
        Dim bytes As Byte() = m_Report.Render("PDF", Nothing, mimeType, encoding, extension, streamIds, warnings)

        Dim stream As FileStream = New FileStream(sPath, FileMode.Create)
        stream.Write(bytes, 0, bytes.Length)
        stream.Close()
    End Sub

End Class
