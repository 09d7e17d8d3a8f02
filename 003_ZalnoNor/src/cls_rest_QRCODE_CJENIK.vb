''' <summary>
''' Holds, as public string fields with no logic of its own, the details of an object and of a
''' Tvrtka (name, street and number, place and postal code, plus the Tvrtka OIB), together with
''' var_in_Grupe_Full_Text and var_in_Artikli_Full_Text.
''' </summary>
Public Class cls_rest_QRCODE_CJENIK

    Public var_Object_Type As String
    Public var_Object_Name As String
    Public var_Object_Address_Name As String
    Public var_Object_Address_Number As String
    Public var_Object_Place_Name As String
    Public var_Object_Place_PostanskiBroj As String

    Public var_Tvrtka_Name As String
    Public var_Tvrtka_Address_Name As String
    Public var_Tvrtka_Address_Number As String
    Public var_Tvrtka_Place_Name As String
    Public var_Tvrtka_Place_PostanskiBroj As String
    Public var_Tvrtka_OIB As String


    Public var_in_Grupe_Full_Text As String
    Public var_in_Artikli_Full_Text As String

End Class
