' Builds the text of a payment barcode from fourteen public fields and renders it as a PDF417
' image through ZXing. The caller sets the var_ fields, calls Get_BarCode_Text, and passes the
' result to Get_BarCode_Image. Each text field is cut to a fixed maximum length, and the amount
' becomes a zero-padded digit string. The fields are joined by newlines in their numbered order.
' var_ERROR is not written by this class.
Imports ZXing
Imports ZXing.Common
Imports ZXing.QrCode
Imports ZXing.Rendering
Imports System.Drawing

Public Class cls_rest_BARCODE_PDF417
    Public var_ERROR As String = ""

    Public var_01_zaglavlje As String = ""
    Public var_02_valuta_placanja As String = ""
    Public var_03_iznos_placanja As Double = 0
    Public var_04_platitelj_naziv As String = ""
    Public var_05_platitelj_adresa As String = ""
    Public var_06_platitelj_mjesto As String = ""
    Public var_07_primatelj_naziv As String = ""
    Public var_08_primatelj_adresa As String = ""
    Public var_09_primatelj_mjesto As String = ""
    Public var_10_primatelj_iban As String = ""
    Public var_11_primatelj_model_racuna As String = ""
    Public var_12_primatelj_poziv_na_broj As String = ""
    Public var_13_sifra_namjene As String = ""
    Public var_14_opis_placanja As String = ""

    ''' <summary>
    ''' Strings are only truncated and never padded, so short fields keep their length. A field set
    ''' to Nothing throws inside Get_Corrected_String when its Length is read.
    ''' </summary>
    Public Function Get_BarCode_Text() As String

        ' 1. ZAGLAVLJE                  8
        ' 2. VALUTA PLACANJA            3
        ' 3. IZNOS PLACANJA             15
        ' 4. PLATITELJ.NAZIV            30
        ' 5. PLATITELJ.ADRESA           27
        ' 6. PLATITELJ.MJESTO           27
        ' 7. PRIMATELJ.NAZIV            25
        ' 8. PRIMATELJ.ADRESA           25
        ' 9. PRIMATELJ.MJESTO           27
        ' 10. PRIMATELJ.IBAN            21
        ' 11. PRIMATELJ.MODEL.RACUNA    4
        ' 12. PRIMATELJ.POZIV_NA_BROJ   22
        ' 13. SIFRA NAMJENE             4
        ' 14. OPIS PLACANJA             35

        Dim ZAGLAVLJE As String = Get_Corrected_String(var_01_zaglavlje, 8)
        Dim VALUTA_PLACANJA As String = Get_Corrected_String(var_02_valuta_placanja, 3)
        Dim IZNOS_PLACANJA As String = Get_Strucured_Iznos_String(var_03_iznos_placanja, 15)
        Dim PLATITELJ_NAZIV As String = Get_Corrected_String(var_04_platitelj_naziv, 30)
        Dim PLATITELJ_ADRESA As String = Get_Corrected_String(var_05_platitelj_adresa, 27)
        Dim PLATITELJ_MJESTO As String = Get_Corrected_String(var_06_platitelj_mjesto, 27)
        Dim PRIMATELJ_NAZIV As String = Get_Corrected_String(var_07_primatelj_naziv, 25)
        Dim PRIMATELJ_ADRESA As String = Get_Corrected_String(var_08_primatelj_adresa, 25)
        Dim PRIMATELJ_MJESTO As String = Get_Corrected_String(var_09_primatelj_mjesto, 27)
        Dim PRIMATELJ_IBAN As String = Get_Corrected_String(var_10_primatelj_iban, 21)
        Dim PRIMATELJ_MODEL_RACUNA As String = Get_Corrected_String(var_11_primatelj_model_racuna, 4)
        Dim PRIMATELJ_POZIV_NA_BROJ As String = Get_Corrected_String(var_12_primatelj_poziv_na_broj, 22)
        Dim SIFRA_NAMJENE As String = Get_Corrected_String(var_13_sifra_namjene, 4)
        Dim OPIS_PLACANJA As String = Get_Corrected_String(var_14_opis_placanja, 35)

        Dim ret_string As String = ""
        ' The lines follow the numbered order in the list above, and the final description line
        ' has no trailing newline.
        ret_string = ret_string + ZAGLAVLJE + vbNewLine
        ret_string = ret_string + VALUTA_PLACANJA + vbNewLine
        ret_string = ret_string + IZNOS_PLACANJA + vbNewLine
        ret_string = ret_string + PLATITELJ_NAZIV + vbNewLine
        ret_string = ret_string + PLATITELJ_ADRESA + vbNewLine
        ret_string = ret_string + PLATITELJ_MJESTO + vbNewLine
        ret_string = ret_string + PRIMATELJ_NAZIV + vbNewLine
        ret_string = ret_string + PRIMATELJ_ADRESA + vbNewLine
        ret_string = ret_string + PRIMATELJ_MJESTO + vbNewLine
        ret_string = ret_string + PRIMATELJ_IBAN + vbNewLine
        ret_string = ret_string + PRIMATELJ_MODEL_RACUNA + vbNewLine
        ret_string = ret_string + PRIMATELJ_POZIV_NA_BROJ + vbNewLine
        ret_string = ret_string + SIFRA_NAMJENE + vbNewLine
        ret_string = ret_string + OPIS_PLACANJA

        Return ret_string
    End Function

    Public Function Get_BarCode_Image(ByVal in_text As String) As Image
        Dim options As New QrCodeEncodingOptions()
        options.DisableECI = True
        options.CharacterSet = "UTF-8"
        ' The width of the code
        options.Width = 250

        ' The height of the code
        options.Height = 80
        options.Margin = 4
        options.DisableECI = True
        options.GS1Format = True

        Dim writer = New BarcodeWriter()
        writer.Options = options

        'format to barcode
        writer.Format = BarcodeFormat.PDF_417

        Dim QRBitmap As Bitmap
        ' The raw bitmap is disposed by Using, so it is copied into a new Bitmap that the caller
        ' receives and must dispose.
        Using rawBitmap As Bitmap = writer.Write(in_text)
            QRBitmap = New Bitmap(rawBitmap)
        End Using

        Return QRBitmap
    End Function

    ''' <summary>
    ''' The limit counts characters of the .NET string; anything beyond max_width is dropped from
    ''' the end.
    ''' </summary>
    Private Function Get_Corrected_String(ByVal in_string As String, ByVal max_width As Integer) As String
        If in_string.Length > max_width Then
            in_string = in_string.Substring(0, max_width)
        End If

        Return in_string
    End Function

    ''' <summary>
    ''' Both separators are stripped, so the result does not depend on culture. For example, 1234.5
    ''' formats as 1,234.50 or 1.234,50, becomes 123450, and is then left-padded to 000000000123450.
    ''' Values with more than 15 digits come back longer and are not cut.
    ''' </summary>
    Private Function Get_Strucured_Iznos_String(ByVal in_value As Double, ByVal max_width As Integer) As String
        Dim ret_val As String = in_value.ToString("####,##0.00")
        ret_val = ret_val.Replace(",", "")
        ret_val = ret_val.Replace(".", "")

        While ret_val.Length < 15
            ret_val = "0" + ret_val
        End While

        Return ret_val
    End Function

End Class
