Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Prints a LocalReport directly to a printer. PrintReport first calls Export, which renders the
''' report to EMF pages, and the rendering engine calls CreateStream once per page to collect each
''' page in an in-memory stream. The streams are then rewound. PrintDocument raises PrintPage
''' repeatedly, and each call draws the next stream as a metafile until none remain. After printing,
''' the streams are closed and released by Dispose. The current page index and the stream list are
''' shared state, so Export must run before printing and the index must be reset to zero.
''' </summary>
Public Class cls_print_REPORT_A4
    Implements IDisposable
    Private m_currentPageIndex As Integer
    Private m_streams As IList(Of Stream)
    Private m_Report As LocalReport
    Private m_PrinterName As String
    Private m_NumOfCoppy As Integer

    Public Sub PrintReport(report As LocalReport, iNumOfCoppy As Integer, iPrinterName As String)
        m_Report = report
        m_NumOfCoppy = iNumOfCoppy
        m_PrinterName = iPrinterName

        Export(report)
        m_currentPageIndex = 0
        ' Zero rendered pages means nothing is sent to the printer.
        If m_streams Is Nothing Or m_streams.Count = 0 Then
            Exit Sub
        End If

        Dim printDoc As New PrintDocument()

        printDoc.PrinterSettings.PrinterName = m_PrinterName
        printDoc.PrinterSettings.Copies = m_NumOfCoppy


        ' When the named printer is not valid, printing falls back to the system default printer
        ' instead of failing.
        If Not printDoc.PrinterSettings.IsValid Then
            printDoc.PrinterSettings.PrinterName = DefaultPrinterName()
        End If


        AddHandler printDoc.PrintPage, AddressOf PrintPage
        printDoc.Print()

        Dim stream As Stream

        For Each stream In m_streams
            stream.Close()
        Next

        ' The object holds no streams after printing, so each PrintReport call renders afresh.
        IDisposable_Dispose()
    End Sub

    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As Encoding, _
                                  ByVal mimeType As String, ByVal willSeek As Boolean) As Stream
        Dim iTry As Integer = 0

        ' Before returning a stream, waits while a file built from the stream name and extension,
        ' two folders up, is locked. It checks at most six times, one second apart, and then
        ' continues regardless. The page itself is written only to memory.
        Dim BadOne As Boolean = FileInUse("..\..\" + name + "." + fileNameExtension)

        While BadOne And iTry < 5
            Threading.Thread.Sleep(1000)
            BadOne = FileInUse("..\..\" + name + "." + fileNameExtension)
            iTry = iTry + 1
        End While

        Dim stream As Stream = New MemoryStream()

        m_streams.Add(stream)
        Return stream
    End Function


    ''' <summary>
    ''' Reports a file as in use when opening it with an exclusive read-write lock fails for any
    ''' reason. A missing file counts as not in use.
    ''' </summary>
    Private Function FileInUse(ByVal sFile As String) As Boolean
        Dim bReturn As Boolean = False
        Dim ff As Short
        Dim eMode As OpenMode
        Dim eAccess As OpenAccess
        Dim eShare As OpenShare
        Dim lLen As Long

        If File.Exists(sFile) Then

            Try
                ff = FreeFile()
                lLen = -1
                eMode = OpenMode.Binary
                eAccess = OpenAccess.ReadWrite
                eShare = OpenShare.LockReadWrite

                FileOpen(ff, sFile, eMode, eAccess, eShare, lLen)
                FileClose(ff)

            Catch
                bReturn = True ' -  Arquivo está em uso ou há alguma falha no acesso

            End Try
        End If

        Return bReturn

    End Function

    Private Sub Export(report As LocalReport)
        ' Renders to EMF on an 8.5 by 11 inch page with the given margins. Each page becomes one
        ' stream through CreateStream.
        Dim deviceInfo As String =
                "<DeviceInfo>" +
                "  <OutputFormat>EMF</OutputFormat>" +
                "  <PageWidth>8.5in</PageWidth>" +
                "  <PageHeight>11in</PageHeight>" +
                "  <MarginTop>0.1in</MarginTop>" +
                "  <MarginLeft>0.5in</MarginLeft>" +
                "  <MarginRight>0.0in</MarginRight>" +
                "  <MarginBottom>0.2in</MarginBottom>" +
                "</DeviceInfo>"

        Dim warnings As Warning() = Nothing
        m_streams = New List(Of Stream)()
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)

        Dim stream As Stream
        ' Rendering leaves each stream positioned at its end, and the Metafile in PrintPage reads
        ' from the current position, so every stream is rewound here.
        For Each stream In m_streams
            stream.Position = 0
        Next
    End Sub

    Private Sub PrintPage(sender As Object, ev As PrintPageEventArgs)
        ' Draws the current page scaled to the full page bounds, then moves on. HasMorePages stays
        ' True until the last stream has been drawn.
        Dim pageImage As New Metafile(m_streams(m_currentPageIndex))

        ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        pageImage.Dispose()

        m_currentPageIndex += 1
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub


    Private Function DefaultPrinterName() As String
        Dim oPS As New System.Drawing.Printing.PrinterSettings()

        Try
            ' A new PrinterSettings reports the system default printer. An empty string is
            ' returned if reading it fails.
            Return oPS.PrinterName
        Catch
            Return ""
        Finally
            oPS = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The null check and the reset to Nothing make repeated calls harmless.
    ''' </summary>
    Private Sub IDisposable_Dispose() Implements IDisposable.Dispose
        If m_streams IsNot Nothing Then
            Dim stream As Stream
            For Each stream In m_streams
                stream.Close()
            Next
            m_streams = Nothing
        End If
    End Sub
End Class
' *********************************************************
