''' <summary>
''' Holds one report line: a date, an integer ID with its name, and a Double total.
''' </summary>
Public Class cls_izvj_Kon_NARUDZBE_KONOBAR

    Public var_NADNEVAK As Date

    Public var_KONOBAR_ID As Integer
    Public var_KONOBAR_NAME As String

    Public var_UKUPNO As Double


End Class
