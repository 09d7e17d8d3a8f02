' =====================================================================================================
' Stand-in for TechnoRiver.BarcodeDeveloper.BarcodeControl (a barcode drawing control, not served as a
' package here): keeps the properties the suite's designers set and draws BarcodeData in the chosen
' symbology through ZXing.Net's writer, with the text under it when DisplayText asks for it.
' =====================================================================================================
Imports System.ComponentModel

Namespace TechnoRiver.BarcodeDeveloper

    Public Class BarcodeControl
        Inherits Control

        ' Names of more than one version of the control are kept (No/DoNotDisplay, None/No/Rotate0).
        Public Enum BarcodeDisplayText
            Yes = 0
            No = 1
            DoNotDisplay = 1
        End Enum

        Public Enum BarcodeRotation
            None = 0
            No = 0
            Rotate0 = 0
            Rotate90 = 90
            Rotate180 = 180
            Rotate270 = 270
        End Enum

        Public Enum BarcodeSymbology
            Code128 = 0
            Code39 = 1
            EAN13 = 2
            EAN8 = 3
            UPCA = 4
            QRCode = 5
            PDF417 = 6
            DataMatrix = 7
        End Enum

        Private m_Data As String = ""
        Private m_Symbology As BarcodeSymbology = BarcodeSymbology.Code128
        Private m_DisplayText As BarcodeDisplayText = BarcodeDisplayText.Yes

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.White
            ForeColor = Color.Black
        End Sub

        Public Property BarcodeData As String
            Get
                Return m_Data
            End Get
            Set(value As String)
                m_Data = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property Symbology As BarcodeSymbology
            Get
                Return m_Symbology
            End Get
            Set(value As BarcodeSymbology)
                m_Symbology = value
                Invalidate()
            End Set
        End Property

        Public Property DisplayText As BarcodeDisplayText
            Get
                Return m_DisplayText
            End Get
            Set(value As BarcodeDisplayText)
                m_DisplayText = value
                Invalidate()
            End Set
        End Property

        Public Property PreviousRotation As BarcodeRotation = BarcodeRotation.Rotate0
        Public Property BarRatio As Double = 3.0
        Public Property BarcodeHeightInch As Decimal
        Public Property BarcodeHeightMilli As Decimal
        Public Property BarcodeWidthInch As Decimal
        Public Property BarcodeWidthMilli As Decimal
        Public Property BoundaryZoneX As Integer
        Public Property BoundaryZoneXInch As Decimal
        Public Property BoundaryZoneXMilli As Decimal
        Public Property BoundaryZoneY As Integer
        Public Property BoundaryZoneYInch As Decimal
        Public Property BoundaryZoneYMilli As Decimal
        Public Property NarrowBarWidthInch As Decimal
        Public Property NarrowBarWidthMilli As Decimal
        Public Property TextDistanceInch As Decimal
        Public Property TextDistanceMilli As Decimal
        Public Property TextFilter As String

        Private Function ZxFormat() As ZXing.BarcodeFormat
            Select Case m_Symbology
                Case BarcodeSymbology.Code39 : Return ZXing.BarcodeFormat.CODE_39
                Case BarcodeSymbology.EAN13 : Return ZXing.BarcodeFormat.EAN_13
                Case BarcodeSymbology.EAN8 : Return ZXing.BarcodeFormat.EAN_8
                Case BarcodeSymbology.UPCA : Return ZXing.BarcodeFormat.UPC_A
                Case BarcodeSymbology.QRCode : Return ZXing.BarcodeFormat.QR_CODE
                Case BarcodeSymbology.PDF417 : Return ZXing.BarcodeFormat.PDF_417
                Case BarcodeSymbology.DataMatrix : Return ZXing.BarcodeFormat.DATA_MATRIX
                Case Else : Return ZXing.BarcodeFormat.CODE_128
            End Select
        End Function

        ''' <summary>The barcode drawn at the given size (Nothing when the data doesn't fit the symbology).</summary>
        Public Function GetBarcodeBitmap(width As Integer, height As Integer) As Bitmap
            If m_Data.Length = 0 OrElse width < 1 OrElse height < 1 Then Return Nothing
            Try
                Dim writer As New ZXing.BarcodeWriter()
                writer.Format = ZxFormat()
                writer.Options = New ZXing.Common.EncodingOptions With {.Width = width, .Height = height, .Margin = 0, .PureBarcode = (m_DisplayText <> BarcodeDisplayText.Yes)}
                Return writer.Write(m_Data)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Using bmp As Bitmap = GetBarcodeBitmap(ClientSize.Width, ClientSize.Height)
                If bmp IsNot Nothing Then e.Graphics.DrawImage(bmp, 0, 0)
            End Using
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
