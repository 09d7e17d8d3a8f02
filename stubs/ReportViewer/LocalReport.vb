' =====================================================================================================
' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer renderer, not served as a package here):
' LocalReport, ReportDataSource, ReportParameter, Warning and the render callback, with only the
' members the suite calls. It keeps what the code sets (embedded resource or path, display name, data
' sources with their rows, parameters). No .rdlc is read: the layouts named by the code stay names.
' Render gives a plain document listing the parameters and each data source as a table
' (see ReportDocument.vb): a real minimal PDF for "PDF", EMF pages for "Image", plain text otherwise.
' =====================================================================================================
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As Encoding, mimeType As String, willSeek As Boolean) As Stream

Public Enum DisplayMode
    Normal = 0
    PrintLayout = 1
End Enum

Public Enum ZoomMode
    FullPage = 0
    PageWidth = 1
    Percent = 2
End Enum

Public Enum Severity
    Warning = 0
    [Error] = 1
End Enum

' =====================================================================================================
' Warning: what the renderer reports beside the document (the stand-in reports none)
' =====================================================================================================
Public NotInheritable Class Warning
    Public Property Code As String = ""
    Public Property Message As String = ""
    Public Property ObjectName As String = ""
    Public Property ObjectType As String = ""
    Public Property Severity As Severity = Severity.Warning
End Class

' =====================================================================================================
' ReportParameter: a name with its values
' =====================================================================================================
Public Class ReportParameter
    Private ReadOnly m_Values As New StringCollection()

    Public Property Name As String = ""
    Public Property Visible As Boolean = True

    Public ReadOnly Property Values As StringCollection
        Get
            Return m_Values
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(name As String)
        Me.Name = name
    End Sub

    Public Sub New(name As String, value As String)
        Me.New(name, value, True)
    End Sub

    Public Sub New(name As String, value As String, visible As Boolean)
        Me.Name = name
        Me.Visible = visible
        m_Values.Add(value)
    End Sub

    Public Sub New(name As String, values As String())
        Me.New(name, values, True)
    End Sub

    Public Sub New(name As String, values As String(), visible As Boolean)
        Me.Name = name
        Me.Visible = visible
        If values IsNot Nothing Then m_Values.AddRange(values)
    End Sub
End Class

' =====================================================================================================
' ReportDataSource: a named data set (DataTable, DataView, BindingSource or any list of objects)
' =====================================================================================================
Public Class ReportDataSource
    Public Property Name As String = ""
    Public Property Value As Object

    Public Sub New()
    End Sub

    Public Sub New(name As String)
        Me.Name = name
    End Sub

    Public Sub New(name As String, dataSourceValue As Object)
        Me.Name = name
        Me.Value = dataSourceValue
    End Sub
End Class

Public NotInheritable Class ReportDataSourceCollection
    Inherits Collection(Of ReportDataSource)

    Default Public Overloads ReadOnly Property Item(name As String) As ReportDataSource
        Get
            For Each ds As ReportDataSource In Me
                If String.Equals(ds.Name, name, StringComparison.OrdinalIgnoreCase) Then Return ds
            Next
            Return Nothing
        End Get
    End Property
End Class

' =====================================================================================================
' ReportPageSettings: A4 portrait, margins as the code reads them (hundredths of an inch)
' =====================================================================================================
Public NotInheritable Class ReportPageSettings
    Public ReadOnly Property PaperSize As PaperSize = New PaperSize("A4", 827, 1169)
    Public ReadOnly Property Margins As Margins = New Margins(50, 50, 50, 50)
    Public ReadOnly Property IsLandscape As Boolean = False
End Class

' =====================================================================================================
' LocalReport
' =====================================================================================================
Public Class LocalReport
    Implements IDisposable

    Private ReadOnly m_DataSources As New ReportDataSourceCollection()
    Private ReadOnly m_Parameters As New List(Of ReportParameter)

    Public Property ReportEmbeddedResource As String = ""
    Public Property ReportPath As String = ""
    Public Property DisplayName As String = ""
    Public Property EnableExternalImages As Boolean
    Public Property EnableHyperlinks As Boolean

    ''' <summary>Raised when the data or parameters change, so a viewer showing the report redraws.</summary>
    Friend Event Changed As EventHandler

    Public ReadOnly Property DataSources As ReportDataSourceCollection
        Get
            Return m_DataSources
        End Get
    End Property

    ''' <summary>The parameters set so far, in the order set (a later value of one name replaces it).</summary>
    Friend ReadOnly Property Parameters As List(Of ReportParameter)
        Get
            Return m_Parameters
        End Get
    End Property

    Public Sub SetParameters(parameter As ReportParameter)
        SetParameters(New ReportParameter() {parameter})
    End Sub

    Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
        If parameters Is Nothing Then Return
        For Each p As ReportParameter In parameters
            If p Is Nothing Then Continue For
            m_Parameters.RemoveAll(Function(x) String.Equals(x.Name, p.Name, StringComparison.OrdinalIgnoreCase))
            m_Parameters.Add(p)
        Next
        RaiseEvent Changed(Me, EventArgs.Empty)
    End Sub

    Public Function GetDefaultPageSettings() As ReportPageSettings
        Return New ReportPageSettings()
    End Function

    Public Sub Refresh()
        RaiseEvent Changed(Me, EventArgs.Empty)
    End Sub

    ''' <summary>The name the document is titled with: the display name, else the layout's name.</summary>
    Friend ReadOnly Property Title As String
        Get
            If Not String.IsNullOrEmpty(DisplayName) Then Return DisplayName
            If Not String.IsNullOrEmpty(ReportEmbeddedResource) Then Return ReportEmbeddedResource
            Return If(ReportPath, "")
        End Get
    End Property

    ' -----------------------------------------------------------------------------------------------
    ' Render
    ' -----------------------------------------------------------------------------------------------
    Public Function Render(format As String) As Byte()
        Return Render(format, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Function

    Public Function Render(format As String, deviceInfo As String) As Byte()
        Return Render(format, deviceInfo, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Function

    Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String,
                           ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
        Dim doc As New ReportDocument(Me)
        streams = New String() {}
        warnings = New Warning() {}
        encoding = Nothing
        Select Case ReportDocument.FormatOf(format)
            Case "PDF"
                mimeType = "application/pdf" : fileNameExtension = "pdf"
                Return doc.ToPdf()
            Case "IMAGE"
                Dim pages As List(Of Byte()) = doc.ToImages(ReportDocument.DeviceInfoValue(deviceInfo, "OutputFormat"), mimeType, fileNameExtension)
                Return If(pages.Count > 0, pages(0), New Byte() {})
            Case Else
                mimeType = "text/plain" : fileNameExtension = "txt" : encoding = "utf-8"
                Return System.Text.Encoding.UTF8.GetBytes(doc.ToText())
        End Select
    End Function

    ''' <summary>Renders page by page: one stream is asked of the callback for each page.</summary>
    Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
        Dim doc As New ReportDocument(Me)
        warnings = New Warning() {}
        Dim pages As List(Of Byte())
        Dim mimeType As String = Nothing, ext As String = Nothing
        Select Case ReportDocument.FormatOf(format)
            Case "PDF"
                pages = New List(Of Byte()) From {doc.ToPdf()} : mimeType = "application/pdf" : ext = "pdf"
            Case "IMAGE"
                pages = doc.ToImages(ReportDocument.DeviceInfoValue(deviceInfo, "OutputFormat"), mimeType, ext)
            Case Else
                pages = New List(Of Byte()) From {System.Text.Encoding.UTF8.GetBytes(doc.ToText())} : mimeType = "text/plain" : ext = "txt"
        End Select
        For i As Integer = 0 To pages.Count - 1
            Dim s As Stream = createStream(If(Title, "report") & If(i = 0, "", "_" & i.ToString()), ext, System.Text.Encoding.UTF8, mimeType, True)
            If s Is Nothing Then Continue For
            s.Write(pages(i), 0, pages(i).Length)
            s.Flush()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
