' =====================================================================================================
' Stand-in for Gma.QrCodeNet.Encoding (QrCode.Net, not served as a package here): QrEncoder, QrCode,
' BitMatrix and the Windows.Render GraphicsRenderer with FixedModuleSize, with only the members the
' suite calls. The QR symbol itself is made by ZXing.Net's encoder.
' =====================================================================================================
Imports System.Collections.Generic
Imports System.Drawing.Imaging
Imports System.IO

Namespace Gma.QrCodeNet.Encoding

    ''' <summary>
    ''' Encode maps the level onto ZXing's level, with any other value falling back to M, and asks
    ''' for UTF-8 even when the content is null (it is sent as an empty string); then it copies the
    ''' byte matrix into a BitMatrix where 1 becomes True. GraphicsRenderer fills the whole
    ''' FixedModuleSize area light, then paints each dark module as a ModuleSize square shifted by
    ''' the quiet zone: a 21-module symbol at size 4 with Four gives (21+8)*4 = 116 pixels.
    ''' </summary>
    Public Enum ErrorCorrectionLevel
        L = 0
        M = 1
        Q = 2
        H = 3
    End Enum

    ''' <summary>The modules of a symbol: True is dark.</summary>
    Public Class BitMatrix
        Private ReadOnly m_Bits As Boolean(,)

        Public Sub New(width As Integer)
            ReDim m_Bits(width - 1, width - 1)
        End Sub

        Default Public Property Item(i As Integer, j As Integer) As Boolean
            Get
                Return m_Bits(i, j)
            End Get
            Set(value As Boolean)
                m_Bits(i, j) = value
            End Set
        End Property

        Public ReadOnly Property Width As Integer
            Get
                Return m_Bits.GetLength(0)
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return m_Bits.GetLength(1)
            End Get
        End Property
    End Class

    Public Class QrCode
        Public Sub New(matrix As BitMatrix)
            Me.Matrix = matrix
        End Sub

        Public ReadOnly Property Matrix As BitMatrix
    End Class

    Public Class QrEncoder
        Public Property ErrorCorrectionLevel As ErrorCorrectionLevel

        Public Sub New()
            Me.New(ErrorCorrectionLevel.M)
        End Sub

        Public Sub New(errorCorrectionLevel As ErrorCorrectionLevel)
            Me.ErrorCorrectionLevel = errorCorrectionLevel
        End Sub

        Public Function Encode(content As String) As QrCode
            Dim level As ZXing.QrCode.Internal.ErrorCorrectionLevel
            Select Case ErrorCorrectionLevel
                Case ErrorCorrectionLevel.L : level = ZXing.QrCode.Internal.ErrorCorrectionLevel.L
                Case ErrorCorrectionLevel.Q : level = ZXing.QrCode.Internal.ErrorCorrectionLevel.Q
                Case ErrorCorrectionLevel.H : level = ZXing.QrCode.Internal.ErrorCorrectionLevel.H
                Case Else : level = ZXing.QrCode.Internal.ErrorCorrectionLevel.M
            End Select
            Dim hints As New Dictionary(Of ZXing.EncodeHintType, Object) From {{ZXing.EncodeHintType.CHARACTER_SET, "UTF-8"}}
            Dim code As ZXing.QrCode.Internal.QRCode = ZXing.QrCode.Internal.Encoder.encode(If(content, ""), level, hints)
            Dim src As ZXing.QrCode.Internal.ByteMatrix = code.Matrix
            Dim m As New BitMatrix(src.Width)
            For x As Integer = 0 To src.Width - 1
                For y As Integer = 0 To src.Height - 1
                    m(x, y) = (src(x, y) = 1)
                Next
            Next
            Return New QrCode(m)
        End Function
    End Class

End Namespace

Namespace Gma.QrCodeNet.Encoding.Windows.Render

    Public Enum QuietZoneModules
        Zero = 0
        Two = 2
        Four = 4
    End Enum

    Public Interface ISizeCalculation
        Function GetSize(matrixWidth As Integer) As Size
    End Interface

    ''' <summary>Each module drawn as ModuleSize pixels, with QuietZoneModules blank modules around.</summary>
    Public Class FixedModuleSize
        Implements ISizeCalculation

        Public Property ModuleSize As Integer
        Public Property QuietZoneModules As QuietZoneModules

        Public Sub New(moduleSize As Integer, quietZoneModules As QuietZoneModules)
            Me.ModuleSize = moduleSize
            Me.QuietZoneModules = quietZoneModules
        End Sub

        Public Function GetSize(matrixWidth As Integer) As Size Implements ISizeCalculation.GetSize
            Dim w As Integer = (matrixWidth + 2 * CInt(QuietZoneModules)) * ModuleSize
            Return New Size(w, w)
        End Function
    End Class

    Public Class GraphicsRenderer
        Private ReadOnly m_Size As FixedModuleSize
        Private ReadOnly m_Dark As Brush
        Private ReadOnly m_Light As Brush

        Public Sub New(fixedModuleSize As FixedModuleSize)
            Me.New(fixedModuleSize, Brushes.Black, Brushes.White)
        End Sub

        Public Sub New(fixedModuleSize As FixedModuleSize, darkBrush As Brush, lightBrush As Brush)
            m_Size = fixedModuleSize
            m_Dark = darkBrush
            m_Light = lightBrush
        End Sub

        Public Sub Draw(g As Graphics, matrix As BitMatrix)
            Dim s As Size = m_Size.GetSize(matrix.Width)
            Dim ms As Integer = m_Size.ModuleSize
            Dim offset As Integer = CInt(m_Size.QuietZoneModules) * ms
            g.FillRectangle(m_Light, 0, 0, s.Width, s.Height)
            For x As Integer = 0 To matrix.Width - 1
                For y As Integer = 0 To matrix.Height - 1
                    If matrix(x, y) Then g.FillRectangle(m_Dark, offset + x * ms, offset + y * ms, ms, ms)
                Next
            Next
        End Sub

        Public Sub WriteToStream(matrix As BitMatrix, format As ImageFormat, stream As Stream)
            Dim s As Size = m_Size.GetSize(matrix.Width)
            Using bmp As New Bitmap(Math.Max(1, s.Width), Math.Max(1, s.Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g, matrix)
                End Using
                ' Metafile formats can't be written here: they are given as PNG.
                If format Is Nothing OrElse format.Guid = ImageFormat.Emf.Guid OrElse format.Guid = ImageFormat.Wmf.Guid OrElse format.Guid = ImageFormat.MemoryBmp.Guid OrElse format.Guid = ImageFormat.Exif.Guid OrElse format.Guid = ImageFormat.Icon.Guid Then format = ImageFormat.Png
                bmp.Save(stream, format)
            End Using
        End Sub
    End Class

End Namespace
