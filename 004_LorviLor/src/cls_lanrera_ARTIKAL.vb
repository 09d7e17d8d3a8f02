''' <summary>
''' Plain data holder for one article, with Sifra, EAN, Naziv, package quantity, unit with its
''' coefficient and ident, plus status, change date and extra string fields. It has no behavior.
''' </summary>
Public Class cls_lanrera_ARTIKAL
    Public Sifra As String
    Public EAN As String
    Public Naziv As String
    Public Kol_Paket As Double
    Public JMJ As String
    Public JMJ_Koef As Double
    Public JMJ_Ident As String

    Public str_IDENT As String
    Public str_VR_Robe As String
    Public str_VR_Robe_Naziv As String
    Public str_Status As String
    Public var_Dat_Prom As Date
    Public str_Status_ID As String
    Public var_Kol_PovNak As Double

    Public str_Row_Change_Number As String
    Public str_Oznaka_1 As String
    Public str_B2B_Inkrement As String
    Public str_B2B_Paket As String

End Class
