' Turns a text string into a QR code image using the Gma.QrCodeNet encoder, with presets for
' screen display, A4 printing and POS receipt printing. Each preset fills a cls_rest_QRCODE_RACUN
' settings object and passes it to mod_qrcode_Get_QR_CODE. That function maps this module's enums
' to library values, encodes the text and renders the matrix to a memory stream. It then loads the
' stream as an Image and stores it back on the same object. All three presets use low error
' correction, no quiet zone and JPEG, and differ only in module size and colours.
Imports System.Drawing.Imaging
Imports System.IO
Imports Gma.QrCodeNet.Encoding

Public Module mod_QRCODE

    ''' <summary>
    ''' Members start at 1, so a value of 0, which no member has, reaches Case Else in
    ''' mod_qrcode_Get_QR_CODE and becomes level M there.
    ''' </summary>
    Public Enum Enum_QrCode_CORRECTION_LEVEL
        H = 1
        L = 2
        M = 3
        Q = 4
    End Enum
    Public Enum Enum_QrCode_IMAGE_FORMAT
        BMP = 1
        EMF = 2
        EXIF = 3
        GIF = 4
        ICON = 5
        JPEG = 6
        MEMORYBMP = 7
        PNG = 8
        TIFF = 9
        WMF = 10
    End Enum
    ''' <summary>
    ''' Member values are ordinals, not module counts (FOUR is 3), and reach the renderer only
    ''' through the Select mapping in mod_qrcode_Get_QR_CODE.
    ''' </summary>
    Public Enum Enum_QrCode_QIUET_ZONE_MODULES
        ZERO = 1
        TWO = 2
        FOUR = 3
    End Enum


    ''' <summary>
    ''' In VB a Nothing string also equals "", so both empty and Nothing input are replaced by
    ''' placeholder text before encoding. Colours come from the current form skin, so the code
    ''' follows the screen theme.
    ''' </summary>
    Public Function mod_qrcode_Get_IMAGE_FOR_DISPLAY(ByVal in_string As String) As Image
        If in_string = "" Then
            in_string = "unknown code"
        End If
        '++++++++++++
        Dim objQRCODE As New cls_rest_QRCODE_RACUN
        objQRCODE.var_size = 3
        objQRCODE.var_Enum_Correction_Level = Enum_QrCode_CORRECTION_LEVEL.L
        objQRCODE.var_Enum_QuietZoneModules = Enum_QrCode_QIUET_ZONE_MODULES.ZERO
        objQRCODE.var_Enum_ImageFormat = Enum_QrCode_IMAGE_FORMAT.JPEG
        objQRCODE.var_Color_Fore = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Main
        objQRCODE.var_Color_Back = mod_STARTUP.ObjSkin_FORMS.Form_BackColor
        objQRCODE.var_value = in_string
        '++++++++++++
        Dim objQRCODE_RET = mod_qrcode_Get_QR_CODE(objQRCODE)
        Dim img As Image = objQRCODE_RET.var_image
        Return img
    End Function
    ''' <summary>
    ''' Same as the display preset, but with fixed black on white instead of the skin colours.
    ''' </summary>
    Public Function mod_qrcode_Get_IMAGE_FOR_PRINT_A4(ByVal in_string As String) As Image
        If in_string = "" Then
            in_string = "unknown code"
        End If
        '++++++++++++
        Dim objQRCODE As New cls_rest_QRCODE_RACUN
        objQRCODE.var_size = 3
        objQRCODE.var_Enum_Correction_Level = Enum_QrCode_CORRECTION_LEVEL.L
        objQRCODE.var_Enum_QuietZoneModules = Enum_QrCode_QIUET_ZONE_MODULES.ZERO
        objQRCODE.var_Enum_ImageFormat = Enum_QrCode_IMAGE_FORMAT.JPEG
        objQRCODE.var_Color_Fore = Color.Black
        objQRCODE.var_Color_Back = Color.White
        objQRCODE.var_value = in_string
        '++++++++++++
        Dim objQRCODE_RET = mod_qrcode_Get_QR_CODE(objQRCODE)
        Dim img As Image = objQRCODE_RET.var_image
        Return img
    End Function
    Public Function mod_qrcode_Get_IMAGE_FOR_PRINT_POS(ByVal in_string As String) As Image
        If in_string = "" Then
            in_string = "unknown code"
        End If
        '++++++++++++
        Dim objQRCODE As New cls_rest_QRCODE_RACUN
        ' Configured index 0, 1 or 2 becomes module size 2, 3 or 4. Any other index, for example
        ' 7, falls back to 2, the same as 0.
        Select Case varConfig_IZGLED_RACUNA.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_VELICINA


            Case 0
                objQRCODE.var_size = 2
            Case 1
                objQRCODE.var_size = 3
            Case 2
                objQRCODE.var_size = 4
            Case Else
                objQRCODE.var_size = 2
        End Select
        objQRCODE.var_Enum_Correction_Level = Enum_QrCode_CORRECTION_LEVEL.L
        objQRCODE.var_Enum_QuietZoneModules = Enum_QrCode_QIUET_ZONE_MODULES.ZERO
        objQRCODE.var_Enum_ImageFormat = Enum_QrCode_IMAGE_FORMAT.JPEG
        objQRCODE.var_Color_Fore = Color.Black
        objQRCODE.var_Color_Back = Color.White
        objQRCODE.var_value = in_string
        '++++++++++++
        Dim objQRCODE_RET = mod_qrcode_Get_QR_CODE(objQRCODE)
        Dim img As Image = objQRCODE_RET.var_image
        Return img
    End Function

    ''' <summary>
    ''' Mutates the object it receives, setting var_image, and returns that same instance rather
    ''' than a copy.
    ''' </summary>
    Public Function mod_qrcode_Get_QR_CODE(ByVal in_Obj As cls_rest_QRCODE_RACUN) As cls_rest_QRCODE_RACUN
        Dim errLVL As Gma.QrCodeNet.Encoding.ErrorCorrectionLevel
        errLVL = Nothing
        Select Case in_Obj.var_Enum_Correction_Level
            Case Enum_QrCode_CORRECTION_LEVEL.H
                errLVL = ErrorCorrectionLevel.H
            Case Enum_QrCode_CORRECTION_LEVEL.L
                errLVL = ErrorCorrectionLevel.L
            Case Enum_QrCode_CORRECTION_LEVEL.M
                errLVL = ErrorCorrectionLevel.M
            Case Enum_QrCode_CORRECTION_LEVEL.Q
                errLVL = ErrorCorrectionLevel.Q
            ' An unlisted value gives level M, not the L that every preset sets.
            Case Else
                errLVL = ErrorCorrectionLevel.M
        End Select
        Dim errQZM As Gma.QrCodeNet.Encoding.Windows.Render.QuietZoneModules
        errQZM = Nothing
        Select Case in_Obj.var_Enum_QuietZoneModules
            Case Enum_QrCode_QIUET_ZONE_MODULES.ZERO
                errQZM = Gma.QrCodeNet.Encoding.Windows.Render.QuietZoneModules.Zero
            Case Enum_QrCode_QIUET_ZONE_MODULES.TWO
                errQZM = Gma.QrCodeNet.Encoding.Windows.Render.QuietZoneModules.Two
            Case Enum_QrCode_QIUET_ZONE_MODULES.FOUR
                errQZM = Gma.QrCodeNet.Encoding.Windows.Render.QuietZoneModules.Four
            ' An unlisted value gives a two-module quiet zone, while every preset asks for none.
            Case Else
                errQZM = Gma.QrCodeNet.Encoding.Windows.Render.QuietZoneModules.Two
        End Select

        Dim errIMF As ImageFormat
        Select Case in_Obj.var_Enum_ImageFormat
            Case Enum_QrCode_IMAGE_FORMAT.BMP
                errIMF = ImageFormat.Bmp
            Case Enum_QrCode_IMAGE_FORMAT.EMF
                errIMF = ImageFormat.Emf
            Case Enum_QrCode_IMAGE_FORMAT.EXIF
                errIMF = ImageFormat.Exif
            Case Enum_QrCode_IMAGE_FORMAT.GIF
                errIMF = ImageFormat.Gif
            Case Enum_QrCode_IMAGE_FORMAT.ICON
                errIMF = ImageFormat.Icon
            Case Enum_QrCode_IMAGE_FORMAT.JPEG
                errIMF = ImageFormat.Jpeg
            Case Enum_QrCode_IMAGE_FORMAT.MEMORYBMP
                errIMF = ImageFormat.MemoryBmp
            Case Enum_QrCode_IMAGE_FORMAT.PNG
                errIMF = ImageFormat.Png
            Case Enum_QrCode_IMAGE_FORMAT.TIFF
                errIMF = ImageFormat.Tiff
            Case Enum_QrCode_IMAGE_FORMAT.WMF
                errIMF = ImageFormat.Wmf
            ' An unlisted value falls back to JPEG, the format all presets already choose.
            Case Else
                errIMF = ImageFormat.Jpeg
        End Select

        Dim br_fore As New SolidBrush(in_Obj.var_Color_Fore)
        Dim br_back As New SolidBrush(in_Obj.var_Color_Back)
        Dim qrEncoder As New QrEncoder(errLVL)
        Dim qrCode As QrCode = qrEncoder.Encode(in_Obj.var_value)

        ' Each QR module is drawn as var_size pixels square. For example, a 21×21 matrix at size 3
        ' with zero quiet zone becomes a 63×63 pixel image.
        Dim renderer As New Gma.QrCodeNet.Encoding.Windows.Render.GraphicsRenderer(New Gma.QrCodeNet.Encoding.Windows.Render.FixedModuleSize(in_Obj.var_size, errQZM), br_fore, br_back)

        Dim strmMEM As New MemoryStream
        renderer.WriteToStream(qrCode.Matrix, errIMF, strmMEM)
        ' The brushes are only needed while WriteToStream draws, so they can be released once the
        ' image bytes are in the stream.
        br_fore.Dispose()
        br_back.Dispose()
        ' GDI+ requires the source stream to stay open for the life of an Image made by
        ' Image.FromStream, so strmMEM is left undisposed here.
        in_Obj.var_image = Image.FromStream(strmMEM)
        Return in_Obj
    End Function

End Module
