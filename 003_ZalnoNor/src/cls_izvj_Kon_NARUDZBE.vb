''' <summary>
''' Holds a date together with a total amount, with no behaviour.
''' </summary>
Public Class cls_izvj_Kon_NARUDZBE

    Public var_NADNEVAK As Date
    Public var_UKUPNO As Double

End Class
