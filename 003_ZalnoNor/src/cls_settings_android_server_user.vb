' Holds one user's settings as public fields: two text fields, Boolean flags that start True, and
' one Integer level that starts at 0.
Option Strict On
Option Explicit On
Option Infer Off

Public Class cls_settings_android_server_user
    ''' <summary>
    ''' Both strings start empty rather than Nothing, so an unset instance yields "" for them.
    ''' </summary>
    Public Serial_Number As String = ""
    Public Napomena As String = ""

    Public Dozvola_FinIzvj_Konobar As Boolean = True
    Public Dozvola_FinIzvj_Sve As Boolean = True
    Public Dozvola_Ponistavanje_Narudzbe As Boolean = True
    Public Dozvola_Izdavanje_Racuna As Boolean = True

    ''' <summary>
    ''' This is an Integer with no range check, so values other than 0, 1 or 2 can be stored.
    ''' </summary>
    Public Dozvola_Pregled_Racuna As Integer = 0 '0=NEMA dozvole, 1 = dozvola za cijeli dan, 2=dozvola za sve

    Public Dozvola_Pregled_Narudzbi As Boolean = True
    Public Dozvola_Pregled_OtvorenihStolova As Boolean = True
    Public Dozvola_Pregled_StanjeSkladista As Boolean = True

    Public Dozvola_SlanjePoruke As Boolean = True 'send message to kitchen
    Public IspisRacunaNaPOS As Boolean = True
End Class
